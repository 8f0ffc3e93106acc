' Paints one straight horizontal or vertical line across a WinForms control, in a solid, dashed,
' double, two-tone or gradient style. The control's thickness axis is always kept equal to the
' line width: the shadowed Size, client-size changes and the LineWidth and LineStyle setters all
' pass the size through GetClientSize, which overwrites the height (horizontal) or width
' (vertical) and leaves the length free. Setters store a field and call Refresh. OnPaint then
' picks a helper by style, and each helper works out stroke positions from the width and direction
' and draws through a Graphics it creates itself.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing.Drawing2D


''' <summary>
''' Lineクラスのコード
''' </summary>
<ToolboxBitmap(GetType(Line), "Bitmap.Line.bmp")> _
Partial Public Class Line
    Inherits Control

    ''' <summary>
    ''' 線の水平・垂直方向を保持する変数
    ''' </summary>
    Private _Direction As DirectionType = DirectionType.Vertical
    ''' <summary>
    ''' 線の種類を保持する変数
    ''' </summary>
    Private _LineStyle As LineStyleType = LineStyleType.Solid
    ''' <summary>
    ''' 線の色を保持する変数
    ''' </summary>
    Private _LineColor As Color = Color.Black
    ''' <summary>
    ''' 線の太さを保持する変数
    ''' </summary>
    Private _LineWidth As Integer = 1
    ''' <summary>
    ''' グラデーション開始色を保持する変数
    ''' </summary>
    Private _GradationColor As Color = Color.White
    ''' <summary>
    ''' グラデーションの方向を保持する変数
    ''' </summary>
    Private _GradationMode As LinearGradientMode = LinearGradientMode.Vertical

    ''' <summary>
    ''' Lineクラスのコンストラクタ
    ''' </summary>
    Public Sub New()
        'この呼び出しはデザイナから必要です。
        InitializeComponent()

        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            ' The shadowed Size runs this through GetClientSize, so with the default vertical
            ' direction and width 1 the control starts at 1 by 20.
            Me.Size = New System.Drawing.Size(20, Me._LineWidth)
        Else
            '垂直線
            Me.Size = New System.Drawing.Size(Me._LineWidth, 20)
        End If
    End Sub

    ''' <summary>
    ''' 線の水平・垂直方向を取得および設定します。規定値：DirectionType.Vertical
    ''' </summary>
    <DefaultValue(DirectionType.Vertical)> _
    <Category("Line")> _
    <Description("線の水平・垂直方向を取得および設定します。規定値：DirectionType.Vertical")> _
    <Browsable(True)> _
    Public Property Direction() As DirectionType
        Get
            Return Me._Direction
        End Get
        Set(ByVal value As DirectionType)
            ' The field is stored before the swap, so any clamping raised by the Width and Height
            ' assignments already uses the new direction; a vertical 1x20 line becomes 20x1.
            Me._Direction = value

            Dim tmp As Integer = Me.Width
            Me.Width = Me.Height
            Me.Height = tmp

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' 線の種類を取得および設定します。規定値：LineStyleType.Solid
    ''' </summary>
    <DefaultValue(LineStyleType.Solid)> _
    <Category("Line")> _
    <Description("線の種類を取得および設定します。規定値：LineStyleType.Solid")> _
    <Browsable(True)> _
    Public Property LineStyle() As LineStyleType
        Get
            Return Me._LineStyle
        End Get
        Set(ByVal value As LineStyleType)
            Me._LineStyle = value

            'グラデーションの場合
            If Me._LineStyle = LineStyleType.Gradation AndAlso _
                    Me._LineWidth < 2 Then
                ' A gradient needs at least two pixels of thickness; the LineWidth setter enforces
                ' the same minimum while this style is active.
                Me._LineWidth = 2
            End If

            '立体・単線の場合
            If Me._LineStyle = LineStyleType.Groove OrElse _
                    Me._LineStyle = LineStyleType.Ridge Then
                ' Only a thin line is adjusted; a width of 2 or more keeps both its width and its
                ' colour.
                If Me._LineWidth < 2 Then
                    ' A colour already chosen (the designer sets LineColor before LineStyle) is kept.
                    If Me._LineColor = Color.Black Then
                        ' GetDarkColor turns black into black, so both halves of the two-tone line
                        ' would look the same; white gives a light half of 255 and a dark half of
                        ' 130 per channel.
                        Me._LineColor = Color.White
                    End If
                    Me._LineWidth = 2
                End If
            End If

            ' A width raised above sets the control's thickness, as the LineWidth setter does.
            Me.Size = Me.GetClientSize(Me.Size)

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' 線の色を取得および設定します。規定値：System.Drawing.Color.Black
    ''' </summary>
    <DefaultValue(GetType(Color), "Black")> _
    <Category("Line")> _
    <Description("線の色を取得および設定します。規定値：System.Drawing.Color.Black")> _
    <Browsable(True)> _
    Public Property LineColor() As Color
        Get
            Return Me._LineColor
        End Get
        Set(ByVal value As Color)
            Me._LineColor = value

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' 線の太さを取得および設定します。規定値：1
    ''' </summary>
    <DefaultValue(1)> _
    <Category("Line")> _
    <Description("線の太さを取得および設定します。規定値：1")> _
    <Browsable(True)> _
    Public Property LineWidth() As Integer
        Get
            Return Me._LineWidth
        End Get
        Set(ByVal value As Integer)
            '下限値の設定
            If value < 1 Then
                ' Zero or negative widths are raised to 1, so the thickness axis never collapses
                ' to nothing.
                value = 1
            End If

            'グラデーションの場合
            If Me._LineStyle = LineStyleType.Gradation AndAlso _
                    value < 2 Then
                value = 2
            End If

            ' Only Gradation has a minimum of 2 here; the Groove and Ridge minimum is applied only
            ' when LineStyle is set.
            Me._LineWidth = value

            'サイズの設定
            Me.Size = Me.GetClientSize(Me.Size)

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' グラデーション開始色です。LineStyleプロパティで線の種類をグラデーションに指定した場合、グラデーション開始色からLineColorプロパティで指定した線の色までのグラデーションを作成します。規定値：System.Drawing.Color.White
    ''' </summary>
    <DefaultValue(GetType(Color), "White")> _
    <Category("Line")> _
    <Description("グラデーション開始色です。LineStyleプロパティで線の種類をグラデーションに指定した場合、グラデーション開始色からLineColorプロパティで指定した線の色までのグラデーションを作成します。規定値：System.Drawing.Color.White")> _
    <Browsable(True)> _
    Public Property GradationStartColor() As Color
        Get
            Return Me._GradationColor
        End Get
        Set(ByVal value As Color)
            Me._GradationColor = value

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' グラデーションの方向です。規定値：Drawing2D.LinearGradientMode.Vertical
    ''' </summary>
    <DefaultValue(LinearGradientMode.Vertical)> _
    <Category("Line")> _
    <Description("グラデーションの方向です。規定値：Drawing2D.LinearGradientMode.Vertical")> _
    <Browsable(True)> _
    Public Property GradationMode() As LinearGradientMode
        Get
            Return Me._GradationMode
        End Get
        Set(ByVal value As LinearGradientMode)
            Me._GradationMode = value

            '再描画
            Me.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' コントロールのサイズ設定処理
    ''' </summary>
    Public Shadows Property Size() As Size
        Get
            ' Reads the base size unchanged; the setter routes every assignment made through a
            ' Line-typed reference into GetClientSize. A Shadows member is bypassed when the
            ' control is used through a Control reference, which is why OnClientSizeChanged clamps
            ' again.
            Return MyBase.Size
        End Get
        Set(ByVal value As Size)
            '線の幅を考慮しサイズ設定する
            MyBase.Size = Me.GetClientSize(value)
        End Set
    End Property

    ''' <summary>
    ''' クライアント領域サイズ変更通知処理
    ''' </summary>
    Protected Overrides Sub OnClientSizeChanged(ByVal e As EventArgs)
        ' Re-clamps after any resize, including one through the base Size. The nested assignment
        ' raises this event once more, but GetClientSize then returns the same size, so the
        ' recursion stops.
        MyBase.OnClientSizeChanged(e)
        '線の幅を考慮しサイズ設定する
        Me.Size = Me.GetClientSize(Me.Size)
    End Sub

    ''' <summary>
    ''' 描画処理
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' Each branch only picks a helper; no branch draws through e.Graphics.
        Select Case Me._LineStyle
            Case LineStyleType.Solid
                '単線
                Me.DrawSingleLine(DashStyle.Solid)

            Case LineStyleType.Double
                '二重線
                Me.DrawDoubleLine()

            Case LineStyleType.Dash
                'ダッシュ線1
                Me.DrawSingleLine(DashStyle.Dash)

            Case LineStyleType.DashDot
                'ダッシュ線2
                Me.DrawSingleLine(DashStyle.DashDot)

            Case LineStyleType.DashDotDot
                'ダッシュ線3
                Me.DrawSingleLine(DashStyle.DashDotDot)

            Case LineStyleType.Dot
                'ダッシュ線4
                Me.DrawSingleLine(DashStyle.Dot)

            Case LineStyleType.Ridge
                '立体・盛り上がり
                Dim darkColor As Color = Me.GetDarkColor(Me._LineColor)
                ' Dark colour on the first (top or left) half and the line colour on the second,
                ' the reverse of Groove below.
                Me.DrawShadowLine(darkColor, Me._LineColor)

            Case LineStyleType.Groove
                '立体・落ち込み
                Dim darkColor As Color = Me.GetDarkColor(Me._LineColor)
                Me.DrawShadowLine(Me._LineColor, darkColor)

            Case LineStyleType.Gradation
                'グラデーション
                Me.DrawGradationLine()
        End Select
    End Sub

    ''' <summary>
    ''' クライアントサイズ計算処理
    ''' </summary>
    ''' <param name="size">クライアントのサイズ</param>
    ''' <returns>線のサイズ（線の長さ、幅）</returns>
    Private Function GetClientSize(ByVal size As System.Drawing.Size) As Size
        ' Example: a horizontal line at size 100x30 with width 3 returns 100x3; a vertical one
        ' returns 3x30.
        Dim width As Integer = size.Width
        Dim height As Integer = size.Height
        '線の幅を考慮しサイズ設定する

        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            height = Me._LineWidth
        Else
            '垂直線
            width = Me._LineWidth
        End If

        Return New Size(width, height)
    End Function

    ''' <summary>
    ''' 単線描画処理
    ''' </summary>
    ''' <param name="dashStyle">線種</param>
    Private Sub DrawSingleLine(ByVal dashStyle As DashStyle)
        Dim startPoint As Point
        Dim endPoint As Point

        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            ' The pen is centred on the path, so placing it at half the width fills the thickness
            ' band. CInt rounds halves to even: width 4 gives 2, width 3 gives 2, width 5 gives 2,
            ' width 1 gives 0.
            startPoint = New Point(0, CInt(Me._LineWidth / 2))
            endPoint = New Point(Me.Width, CInt(Me._LineWidth / 2))
        Else
            '垂直線
            startPoint = New Point(CInt(Me._LineWidth / 2), 0)
            endPoint = New Point(CInt(Me._LineWidth / 2), Me.Height)
        End If

        ' Both objects are disposed at the end of the block, on every paint.
        Using g As Graphics = Me.CreateGraphics(), p As Pen = New Pen(Me._LineColor, Me._LineWidth)
            p.DashStyle = dashStyle
            g.DrawLine(p, startPoint, endPoint)
        End Using
    End Sub

    ''' <summary>
    ''' 二重線描画処理
    ''' </summary>
    Private Sub DrawDoubleLine()
        ' The thickness is split into thirds: stroke, gap, stroke. Example: width 9 gives strokes
        ' 3 wide with centres at 2 and 8, covering about 0.5 to 3.5 and 6.5 to 9.5.
        Dim lineWidth As Integer = CInt(Me._LineWidth / 3)
        Dim startPointTop As Point
        Dim startPointBottom As Point
        Dim endPointTop As Point
        Dim endPointBottom As Point


        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            startPointTop = New Point(0, CInt((lineWidth / 2)))
            endPointTop = New Point(Me.Width, CInt((lineWidth / 2)))
            ' The second stroke starts two stroke widths further in, leaving one stroke width of
            ' background between the two.
            startPointBottom = New Point(0, (lineWidth * 2) + CInt((lineWidth / 2)))
            endPointBottom = New Point(Me.Width, (lineWidth * 2) + CInt((lineWidth / 2)))
        Else
            '垂直線
            startPointTop = New Point(CInt((lineWidth / 2)), 0)
            endPointTop = New Point(CInt((lineWidth / 2)), Me.Height)
            startPointBottom = New Point((lineWidth * 2) + CInt((lineWidth / 2)), 0)
            endPointBottom = New Point((lineWidth * 2) + CInt((lineWidth / 2)), Me.Height)
        End If

        Using g As Graphics = Me.CreateGraphics(), p As Pen = New Pen(Me._LineColor, lineWidth)
            p.DashStyle = DashStyle.Solid
            g.DrawLine(p, startPointTop, endPointTop)
            g.DrawLine(p, startPointBottom, endPointBottom)
        End Using
    End Sub

    ''' <summary>
    ''' 立体線描画処理
    ''' </summary>
    ''' <param name="color1">色1</param>
    ''' <param name="color2">色2</param>
    Private Sub DrawShadowLine(ByVal color1 As Color, ByVal color2 As Color)
        ' The thickness is halved into two touching strokes. Example: width 6 gives strokes 3 wide
        ' centred at 2 and 5; width 2 gives 1-pixel strokes at 0 and 1.
        Dim lineWidth As Integer = CInt((Me._LineWidth / 2))
        Dim startPointTop As Point
        Dim startPointBottom As Point
        Dim endPointTop As Point
        Dim endPointBottom As Point

        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            startPointTop = New Point(0, CInt((lineWidth / 2)))
            endPointTop = New Point(Me.Width, CInt((lineWidth / 2)))
            ' Offset by a single stroke width, so the second stroke sits directly against the
            ' first with no gap.
            startPointBottom = New Point(0, lineWidth + CInt((lineWidth / 2)))
            endPointBottom = New Point(Me.Width, lineWidth + CInt((lineWidth / 2)))
        Else
            '垂直線
            startPointTop = New Point(CInt((lineWidth / 2)), 0)
            endPointTop = New Point(CInt((lineWidth / 2)), Me.Height)
            startPointBottom = New Point(lineWidth + CInt((lineWidth / 2)), 0)
            endPointBottom = New Point(lineWidth + CInt((lineWidth / 2)), Me.Height)
        End If

        Using g As Graphics = Me.CreateGraphics()
            Using p As Pen = New Pen(color1, lineWidth)
                p.DashStyle = DashStyle.Solid
                g.DrawLine(p, startPointTop, endPointTop)
            End Using
            Using p As Pen = New Pen(color2, lineWidth)
                p.DashStyle = DashStyle.Solid
                g.DrawLine(p, startPointBottom, endPointBottom)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' グラデーション線描画処理
    ''' </summary>
    Private Sub DrawGradationLine()
        Dim rect As Rectangle

        '水平線
        If Me._Direction = DirectionType.Horizontal Then
            ' The rectangle covers the whole thickness band along the full length of the control,
            ' and it is filled rather than stroked.
            rect = New Rectangle(0, 0, Me.Width, Me._LineWidth)
        Else
            '垂直線
            rect = New Rectangle(0, 0, Me._LineWidth, Me.Height)
        End If

        Using g As Graphics = Me.CreateGraphics()
            ' Blends from GradationStartColor to LineColor in the direction set by GradationMode.
            ' With the default Vertical mode on a horizontal line, the colour changes across the
            ' thickness, not along the length.
            Using b As LinearGradientBrush = New LinearGradientBrush _
            (rect, Me._GradationColor, Me._LineColor, Me._GradationMode)
                b.GammaCorrection = True
                g.FillRectangle(b, rect)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 基準の色より濃い色を取得します
    ''' </summary>
    ''' <param name="baseColor">基準の色</param>
    ''' <returns>濃い色</returns>
    Private Function GetDarkColor(ByVal baseColor As Color) As Color
        ' The shadow colour for Groove and Ridge is made by lowering each channel by a fixed
        ' amount.
        Dim r As Integer = baseColor.R
        Dim g As Integer = baseColor.G
        Dim b As Integer = baseColor.B

        ' Each channel drops by 125 and stops at 0. Example: (200, 100, 30) becomes (75, 0, 0),
        ' and white becomes (130, 130, 130).
        r = r - 125
        If r < 0 Then
            r = 0
        End If
        g = g - 125
        If g < 0 Then
            g = 0
        End If
        b = b - 125
        If b < 0 Then
            b = 0
        End If

        ' Alpha is not carried over, so the result is always opaque.
        Return Color.FromArgb(r, g, b)
    End Function
End Class
