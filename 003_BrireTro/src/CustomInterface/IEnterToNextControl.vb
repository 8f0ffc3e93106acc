Namespace CustomInterface
''' <summary>
''' Enterキー押下時、フォーカスを移コントロールに移すことができるコントロールとして実装するインタフェを定義します
''' </summary>
Public Interface IEnterToNextControl
    ''' <summary>
    ''' Enterキー押下時、フォーカスを移コントロールに移す必要があるか取得または設定します
    ''' </summary>
    Property IsEnterToNextControl() As Boolean
End Interface
End Namespace
