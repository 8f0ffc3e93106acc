''' <summary>
''' 線の種類を指定する列挙体
''' </summary>
Public Enum LineStyleType
    ''' <summary>
    ''' 単線（実線）を示します
    ''' </summary>
    Solid = 1
    ''' <summary>
    ''' 二重線を示します
    ''' </summary>
    [Double]
    ''' <summary>
    ''' 点線１（ダッシュ））を示します
    ''' </summary>
    Dash
    ''' <summary>
    ''' 点線２を示します（ダッシュドット）
    ''' </summary>
    DashDot
    ''' <summary>
    ''' 点線３を示します（ダッシュダッシュドット）
    ''' </summary>
    DashDotDot
    ''' <summary>
    ''' 点線(ドット）を示します
    ''' </summary>
    Dot
    ''' <summary>
    ''' 盛り上がる立体線を示します
    ''' </summary>
    Groove
    ''' <summary>
    ''' 落ちこむ立体線を示します
    ''' </summary>
    Ridge
    ''' <summary>
    ''' 指定色になるグラデーションを示します
    ''' </summary>
    Gradation
End Enum
