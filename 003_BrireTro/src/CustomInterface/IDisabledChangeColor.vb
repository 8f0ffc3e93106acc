Imports System.Drawing
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
Imports System.Security.Permissions


Namespace CustomInterface
''' <summary>
''' 使用不可時に色を設定できるコントロールとして実装するインタフェを定義します
''' </summary>
''' <remarks>
''' 次のプロパティ、メソッドを定義する必要があります
''' Enabledプロパティ
''' ForeColorプロパティ
''' BackGroundColorプロパティ
''' </remarks>
Public Interface IDisabledChangeColor
    ''' <summary>
    ''' 使用不可時に色を変える必要があるか否か?（True:変更する False:変更しない）を取得または設定します
    ''' </summary>
    Property IsDisabledChangeColor() As Boolean
    ''' <summary>
    ''' IsDisabledChangeColorがTrue（変更する）時、Enabled=Falseの場合に適用する
    ''' 使用不可時のForeColorを取得または設定します
    ''' </summary>
    Property DisabledForeColor() As Color
    ''' <summary>
    ''' IsDisabledChangeColorがTrue（変更する）時、Enabled=Falseの場合に適用する
    ''' 使用不可時のBackColorを取得または設定します
    ''' </summary>
    Property DisabledBackColor() As Color
End Interface
End Namespace
