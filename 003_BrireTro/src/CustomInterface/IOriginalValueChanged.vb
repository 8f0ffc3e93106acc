Namespace CustomInterface
''' <summary>
''' 値が変わったことをフォーカスがあたったときの値と比較できるコントロールとして実装するインタフェを定義します
''' </summary>
Public Interface IOriginalValueChanged
    ''' <summary>
    ''' コントロールにフォーカスがあたったときの値が現在値から変化したか表す値を取得します
    ''' </summary>
    ReadOnly Property IsOriginalValueChanged() As Boolean
    ''' <summary>
    ''' 現在値をフォーカスがあたったときの値にセットします
    ''' </summary>
    Sub SetOriginalValue()
End Interface
End Namespace
