' Fills the title and description labels once the designer controls exist, and on CustomButton2's
' click runs a long loop whose result is discarded.
Imports Common

Public Class ButtonOnClick

    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Initialize()

    End Sub

    ''' <summary>
    ''' Needs lblTitle and lblDescription to exist, so it runs only after InitializeComponent.
    ''' </summary>
    Private Sub Initialize()
        Dim str As String
        Dim desc As String
        str = ""
        str = "Button Clickイベント"
        lblTitle.Text = str
        desc = "ボタンのクリックイベントが発生したときカーソルを砂時計にします。" & vbCrLf
        desc = desc & "コードから直接呼び出す必要はありません。"
        lblDescription.Text = desc
    End Sub

    Private Sub CustomButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomButton2.Click
        Dim product As Long
        ' Both bounds are inclusive, so the loop runs 10,000,001 times.
        For cnt As Integer = 0 To 10000000
            ' product starts at 0, so it stays 0 and never overflows Long.
            product = product * cnt * cnt
        Next
    End Sub

End Class
