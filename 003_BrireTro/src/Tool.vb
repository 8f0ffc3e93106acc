Option Strict On

''' <summary>
''' ユーティリティークラスです。
''' </summary>
Public Class Tool

#Region "コントロール"

    ''' <summary>
    ''' 子コントロールも含めて全てのコントロールを配列で返します。
    ''' </summary>
    ''' <param name="topControl">コントロール</param>
    Public Shared Function GetAllControls(ByVal topControl As Control) As Control()

        ' Depth-first: each child comes just before its own descendants, and topControl itself is
        ' not included. E.g. a form holding a panel with a text box gives {panel, textbox}.
        Dim list As New List(Of Control)
        For Each subControl As Control In topControl.Controls
            '子コントロールを追加する
            list.Add(subControl)
            'さらにその子コントロールを取得する
            list.AddRange(GetAllControls(subControl))
        Next
        Return list.ToArray()

    End Function

#End Region

#Region "バリデーション"

    ''' <summary>
    ''' Shift-JISで指定バイト数以下であるか調べる
    ''' </summary>
    ''' <param name="target">対象文字列</param>
    ''' <param name="maxByteLength">最大バイト数</param>
    ''' <remarks>指定した最大バイト数以下(目標値と同値も含む)の場合、Trueを返す</remarks>
    Public Shared Function IsBelowMaxByteLength(ByVal target As String, ByVal maxByteLength As Integer) As Boolean

        ' The limit is counted in Shift-JIS bytes, not characters. E.g. "ab" is 2 bytes and "あい"
        ' is 4.
        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim resultByteCount As Integer = sjisEnc.GetByteCount(target)

        ' A count equal to the limit passes. Over the limit, the Function falls through and
        ' returns the default False.
        If resultByteCount <= maxByteLength Then
            Return True
        End If

    End Function

    ''' <summary>
    ''' 正規表現パターンに一致するかを示す値を返します
    ''' </summary>
    ''' <param name="target">文字列</param>
    ''' <param name="pattern">正規表現</param>
    Public Shared Function IsMatchRegexPattern(ByVal target As Char, ByVal pattern As String) As Boolean

        'パターン無しの場合
        If pattern = String.Empty Then
            'パスしたとみなす
            Return True
        End If

        '全角と半角を含むマッチを行う
        If System.Text.RegularExpressions.Regex.IsMatch(CStr(target), pattern) = True Then
            ' The pattern sees only a one-character string, so it is tested per character. No
            ' match falls through to False.
            Return True
        End If

    End Function

    ''' <summary>
    ''' 半角かどうか判定する
    ''' </summary>
    ''' <param name="stTarget">対象文字列(1文字)</param>
    Public Shared Function IsNarrow(ByVal stTarget As String) As Boolean

        ' A half-width character takes one byte, so length equals byte count only when every
        ' character is single-byte. An empty string also passes.
        Dim SjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim arrBytOriString() As Byte = SjisEnc.GetBytes(stTarget)

        '文字列の長さとバイト数が等しい場合は半角
        If stTarget.Length = arrBytOriString.Length Then
            Return True
        End If

    End Function

    ''' <summary>
    ''' 全角かどうか判定する
    ''' </summary>
    ''' <param name="stTarget">対象文字列(1文字)</param>
    Public Shared Function IsWide(ByVal stTarget As String) As Boolean

        ' E.g. "あい" is 2 characters and 4 bytes, so True. "aあ" is 2 characters and 3 bytes, so
        ' False.
        Dim SjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
        Dim arrBytOriString() As Byte = SjisEnc.GetBytes(stTarget)

        '文字数*2=バイト数 なので、全角である
        If stTarget.Length * 2 = arrBytOriString.Length Then
            Return True
        End If

    End Function

#End Region

#Region "データ"

    ''' <summary>
    ''' 対象文字列内で指定した最大バイト数以下の文字列を切り出す
    ''' </summary>
    ''' <param name="target">対象文字列</param>
    ''' <param name="byteLength">取得バイト数</param>
    Public Shared Function GetMaxByteString(ByVal target As String, ByVal byteLength As Integer) As String

        'Shift_JISで指定バイト数以下か調べる
        If IsBelowMaxByteLength(target, byteLength) Then
            Return target
        End If


        Dim SjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        '文字を追加していく
        Dim resultChar As String = String.Empty
        Dim bufChar As Char

        Dim arrBytOriString() As Byte

        '文字ごとのバイト数をはかる
        For Each bufChar In target
            ' Each character is measured alone. The string is cut at the first one that no longer
            ' fits the remaining budget. E.g. "aあb" with 2 bytes gives "a".
            arrBytOriString = SjisEnc.GetBytes(CStr(bufChar))

            '元の文字列バイト数が目標値以下の場合
            If arrBytOriString.Length <= byteLength Then

                '結果文字列に文字を追加
                resultChar = resultChar & CStr(bufChar)

                '目標バイト数から元の文字列バイト数を減算
                byteLength = byteLength - arrBytOriString.Length
            Else
                Exit For
            End If

        Next

        '制限バイト数内の文字列を返す
        Return resultChar

    End Function

    ''' <summary>
    ''' 正規表現パターンに一致する文字列を返します
    ''' </summary>
    ''' <param name="target">文字列</param>
    ''' <param name="pattern">正規表現</param>
    Public Shared Function GetMatchRegexString(ByVal target As String, ByVal pattern As String) As String

        'パターン無しの場合
        If pattern = String.Empty Then
            'そのまま返す
            Return target
        End If

        ' VB "=" treats Nothing as equal to String.Empty, so a Nothing pattern also returned
        ' target unchanged above.
        Dim result As String = String.Empty
        For Each buf As Char In target
            'マッチングする場合
            If IsMatchRegexPattern(buf, pattern) Then
                'マッチする文字を結合
                result = result & buf
            End If
        Next
        Return result

    End Function

    ''' <summary>
    ''' 半角のみの文字列を返します。
    ''' </summary>
    ''' <param name="target">対象文字列</param>
    Public Shared Function GetNarrowString(ByVal target As String) As String

        '含まれない文字があれば削除する
        If IsNarrow(target) Then
            Return target
        End If

        ' Only mixed input reaches here. Each character is kept if it is single-byte on its own,
        ' e.g. "aあ" gives "a".
        Dim result As String = String.Empty
        For Each buf As Char In target
            If IsNarrow(buf) Then
                result = result & buf
            End If
        Next
        Return result

    End Function

    ''' <summary>
    ''' 全角のみの文字列を返します。
    ''' </summary>
    ''' <param name="target">対象文字列</param>
    Public Shared Function GetWideString(ByVal target As String) As String

        '含まれない文字があれば削除する
        If IsWide(target) Then
            Return target
        End If

        ' A mixed string fails the whole-string test even when it holds wide characters, so each
        ' one is tested alone. E.g. "aあ" gives "あ".
        Dim result As String = String.Empty
        For Each buf As Char In target
            If IsWide(buf) Then
                result = result & buf
            End If
        Next
        Return result

    End Function

    ''' <summary>
    ''' 英字を半角に変換する
    ''' </summary>
    ''' <param name="stTarget">対象文字列</param>
    ''' <returns>変換後文字列</returns>
    Public Shared Function ToNarrow(ByVal stTarget As String) As String

        Return StrConv(stTarget, VbStrConv.Narrow)

    End Function

    ''' <summary>
    ''' 英字を全角に変換する
    ''' </summary>
    ''' <param name="stTarget">対象文字列</param>
    ''' <returns>変換後文字列</returns>
    Public Shared Function ToWide(ByVal stTarget As String) As String

        Return StrConv(stTarget, VbStrConv.Wide)

    End Function

#End Region

End Class
