<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomDateTimePicker
    Inherits System.Windows.Forms.DateTimePicker

#Region "Disposeオーバーライド"
    ''' <summary>
    ''' Dispose
    ''' </summary>
    ''' <param name="disposing"></param>
    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    Private components As System.ComponentModel.IContainer

#Region "コンポーネント デザイナーで生成されたコード"
    ''' <summary>
    ''' コンポーネント デザイナーで生成されたコード
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub
#End Region

End Class
