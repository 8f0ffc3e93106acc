''' <summary>
''' 文字の入力モードを指定します。
''' </summary>
Public Enum InputModeType
    ''' <summary>
    ''' 入力モードを制御しません。
    ''' </summary>
    Custom
    ''' <summary>
    ''' 半角数字のみが入力できます。
    ''' </summary>
    HanNum
    ''' <summary>
    ''' 全角数字のみが入力できます。
    ''' </summary>
    ZenNum
    ''' <summary>
    ''' ひらがなのみが入力できます。
    ''' </summary>
    Hiragana
    ''' <summary>
    ''' 半角カタカナのみが入力できます。
    ''' </summary>
    HanKana
    ''' <summary>
    ''' 全角カタカナのみが入力できます。
    ''' </summary>
    ZenKana
    ''' <summary>
    ''' 半角アルファベットのみが入力できます。
    ''' </summary>
    HanAlpha
    ''' <summary>
    ''' 全角アルファベットのみが入力できます。
    ''' </summary>
    ZenAlpha
    ''' <summary>
    ''' 半角数字とアルファベットが入力できます。
    ''' </summary>
    HanAlphaNum
    ''' <summary>
    ''' 全角数字とアルファベットが入力できます。
    ''' </summary>
    ZenAlphaNum
    ''' <summary>
    ''' 半角文字のみが入力できます。
    ''' </summary>
    Han
    ''' <summary>
    ''' 全角文字のみが入力できます。
    ''' </summary>
    Zen
End Enum
