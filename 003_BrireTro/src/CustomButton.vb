' Shows the wait cursor while Click handlers run, restoring the default cursor even if one throws.
Option Strict On

''' <summary>
''' ボタンです。
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(BrireTro.CustomButton), "Bitmap.CustomButton.bmp")>
Public Class CustomButton
    Inherits System.Windows.Forms.Button

    ''' <summary>
    ''' クリックを処理するイベントをオーバーライドします
    ''' </summary>
    ''' <param name="e">イベントデータ</param>
    Protected Overrides Sub OnClick(ByVal e As System.EventArgs)

        '待機カーソル
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        'クリックイベントを実行する
        Try
            ' Handlers run synchronously inside this call, so the cursor change spans their whole
            ' work.
            MyBase.OnClick(e)
        Finally
            '通常カーソル
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

End Class
