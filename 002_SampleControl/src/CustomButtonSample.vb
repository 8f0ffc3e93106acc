''' <summary>
''' Sample form for the CustomButton control. The constructor builds the designer controls, then
''' fills the title, description and click-behavior labels. The link opens a ButtonOnClick
''' demonstration as a modal dialog and disposes it once the dialog returns.
''' </summary>
Public Class CustomButtonSample
    Inherits SampleBaseForm

#Region "コンストラクタ"
    ''' <summary>
    ''' InitializeComponent must run before Initialize, because Initialize writes text into labels
    ''' that the designer code creates.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() の呼び出しは、初期化の追加の後でおこなってください。
        Initialize()

    End Sub
#End Region

#Region "フォーム制御ロジック"

    ''' <summary>
    ''' コントロールを初期化します。
    ''' </summary>
    Public Sub Initialize()


        'タイトル設定
        Dim ControlName As String = ""
        ControlName = "CustomButton"
        Me.lblTitle.Text = ControlName

        '説明設定
        Dim ControlDescription As String = "System.Windows.Forms.Buttonクラスに下記の機能を付加したコントロールです。"
        Me.lblDescription.Text = ControlDescription

        '表示名と説明を設定
        Me.lblOnClick.Text = "ボタンのクリックイベントが発生したときカーソルを砂時計にします。コードから直接呼び出す必要はありません。"

    End Sub

    Private Sub linkOnClick_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkOnClick.LinkClicked
        Dim ButtonOnClickSample As New ButtonOnClick
        ' Dispose is called on both the normal and the exception path, so the dialog's resources
        ' are released either way; the exception itself is not reported.
        Try
            ButtonOnClickSample.ShowDialog()
            ButtonOnClickSample.Dispose()
        Catch ex As Exception
            ButtonOnClickSample.Dispose()
        End Try

    End Sub

#End Region

End Class
