''' <summary>
''' 水平・垂直方向を指定する列挙体
''' </summary>
Public Enum DirectionType
    ''' <summary>
    ''' 水平方向を示します
    ''' </summary>
    Horizontal
    ''' <summary>
    ''' 垂直方向を示します
    ''' </summary>
    Vertical
End Enum
