Namespace Global.Common

    ''' <summary>
    ''' サンプル画面で共通に使用する定数です。
    ''' </summary>
    Public Module Constant

        ''' <summary>
        ''' サンプルプログラムのフォルダ（実行ファイルと同じ場所のSampleProgram、末尾に区切り文字を含む）
        ''' </summary>
        Public ReadOnly SampleProgramDir As String = _
            System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "SampleProgram") & System.IO.Path.DirectorySeparatorChar

    End Module

End Namespace
