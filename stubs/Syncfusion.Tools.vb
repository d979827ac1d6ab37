' Stand-in for Syncfusion Essential Windows Forms controls (Syncfusion.Tools.Windows, Syncfusion.Shared.Base; not
' available here): TextBoxExt, GradientPanelExt with TextPrimitive titles, TabControlAdv/TabPageAdv, ProgressBarAdv,
' TrackBarEx, RatingControl, ContextMenuStripEx, SfToolTip, BaseControl and BrushInfo. Each control is the WinForms
' control it stands for; style values are kept and the ones the control shows (colours, fonts, borders) are drawn.

Namespace Syncfusion.Drawing
    ''' <summary>
    ''' Keeps only one solid colour, which the stub reads as a fill or background. The real
    ''' BrushInfo can also describe gradients and patterns with several colours.
    ''' </summary>
    Public Class BrushInfo
        Public ReadOnly Property BackColor As Color
        Public Sub New(color As Color)
            BackColor = color
        End Sub
    End Class
End Namespace

Namespace Syncfusion.Windows.Forms.Core
    ''' <summary>Base of the Syncfusion controls that host a WinForms control; draws a one pixel border.</summary>
    Public Class BaseControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Property CanApplyTheme As Boolean = True
        Protected Overridable ReadOnly Property ColorBorde As Color
            Get
                Return Color.Empty
            End Get
        End Property
        Protected Overridable ReadOnly Property AreaBorde As Rectangle
            Get
                Return ClientRectangle
            End Get
        End Property
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(1)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not ColorBorde.IsEmpty Then
                Using p As New Pen(ColorBorde)
                    Dim r = AreaBorde
                    e.Graphics.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub
    End Class
End Namespace

Friend Module Bordes
    ''' <summary>Draws a one pixel frame of the given colour over the edge of a text box after it painted.</summary>
    Friend Sub PintarBorde(ByRef m As Message, c As Control, color As Color)
        If (m.Msg = &HF OrElse m.Msg = &H85) AndAlso Not color.IsEmpty AndAlso c.IsHandleCreated Then
            Using g = c.CreateGraphics(), p As New Pen(color)
                g.DrawRectangle(p, 0, 0, c.ClientSize.Width - 1, c.ClientSize.Height - 1)
            End Using
        End If
    End Sub
End Module

Namespace Syncfusion.Windows.Forms
    ''' <summary>Tooltips made of ToolTipInfo items over a WinForms ToolTip that draws the info's border.</summary>
    Public Class SfToolTip
        Inherits System.ComponentModel.Component
        Private WithEvents Tip As New ToolTip With {.OwnerDraw = True}
        Private ReadOnly Infos As New Dictionary(Of Control, Syncfusion.WinForms.Controls.ToolTipInfo)
        ''' <summary>
        ''' Stored but never read: the tooltip here shows no shadow of its own, whatever this is set
        ''' to. The real SfToolTip draws a drop shadow when it is True.
        ''' </summary>
        Public Property ShadowVisible As Boolean = True
        Public Sub New(container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub SetToolTipInfo(ctrl As Control, info As Syncfusion.WinForms.Controls.ToolTipInfo)
            Infos(ctrl) = info
            ' The items become lines of one plain text string, shown in the tooltip's default
            ' font. Item images and per-item styles are not shown, unlike the real SfToolTip,
            ' which draws each ToolTipItem with its own style and image.
            Tip.SetToolTip(ctrl, String.Join(vbCrLf, info.Items.Select(Function(i) i.Text)))
        End Sub
        Public Sub RemoveToolTip(ctrl As Control)
            Infos.Remove(ctrl)
            Tip.SetToolTip(ctrl, Nothing)
        End Sub
        Private Sub Tip_Draw(sender As Object, e As DrawToolTipEventArgs) Handles Tip.Draw
            e.DrawBackground()
            e.DrawText()
            Dim info As Syncfusion.WinForms.Controls.ToolTipInfo = Nothing
            If e.AssociatedControl IsNot Nothing AndAlso Infos.TryGetValue(e.AssociatedControl, info) AndAlso info.BorderThickness > 0 Then
                Dim t = info.BorderThickness
                Using p As New Pen(info.BorderColor, t)
                    e.Graphics.DrawRectangle(p, t \ 2, t \ 2, e.Bounds.Width - t, e.Bounds.Height - t)
                End Using
            Else
                e.DrawBorder()
            End If
        End Sub
    End Class
End Namespace

Namespace Syncfusion.Windows.Forms.Tools

    Public Enum TextAlignment
        Left = 0
        Right = 1
        Center = 2
    End Enum

    Public Class TextBoxExt
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Enum theme
            [Default]
            office_2010
            Metro
            Office2016
            Custom
        End Enum
        Public Class ThemeStyleInfo
            Public Property BorderColor As Color
            Public Property CornerRadius As Integer
        End Class
        Public ReadOnly Property ThemeStyle As New ThemeStyleInfo
        Public Property BeforeTouchSize As Size
        Public Property Border3DStyle As Border3DStyle
        Public Property CanApplyTheme As Boolean
        Public Property CanOverrideStyle As Boolean
        Public Property CornerRadius As Integer
        Public Property Metrocolor As Color
        Public Property Style As theme
        Public Property ThemeName As String
        Public Property ThemesEnabled As Boolean
        Public Property UseBorderColorOnFocus As Boolean
        Public Property FocusBorderColor As Color
        Private _borderColor As Color
        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If BorderStyle = BorderStyle.FixedSingle Then
                PintarBorde(m, Me, If(Focused AndAlso UseBorderColorOnFocus AndAlso Not FocusBorderColor.IsEmpty, FocusBorderColor, BorderColor))
            End If
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub
    End Class

    ''' <summary>A shape drawn on a GradientPanelExt border.</summary>
    Public MustInherit Class Primitive
        Public Property Size As Size
        Public Property BorderColor As Color
        Public Property Alignment As TextAlignment
        Friend MustOverride Sub Pintar(g As Graphics, area As Rectangle, fondo As Color)
    End Class

    Public Class TextPrimitive
        Inherits Primitive
        Public Property Text As String = ""
        Public Property TextFont As Font = Control.DefaultFont
        Public Property TextColor As Color = Color.Black
        Friend Overrides Sub Pintar(g As Graphics, area As Rectangle, fondo As Color)
            Dim medida = TextRenderer.MeasureText(Text, TextFont)
            Dim ancho = Math.Min(area.Width, Math.Max(Size.Width, medida.Width + 8))
            Dim alto = Math.Max(Size.Height, medida.Height)
            Dim x = area.Left + Desplazamiento(Alignment, area.Width - ancho)
            Dim r As New Rectangle(x, area.Top + (area.Height - alto) \ 2, ancho, alto)
            Using b As New SolidBrush(fondo)
                g.FillRectangle(b, r)
            End Using
            If Not BorderColor.IsEmpty AndAlso BorderColor.A > 0 Then
                Using p As New Pen(BorderColor)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            TextRenderer.DrawText(g, Text, TextFont, r, TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
        Private Shared Function Desplazamiento(a As TextAlignment, libre As Integer) As Integer
            Return If(a = TextAlignment.Center, libre \ 2, If(a = TextAlignment.Right, libre - 12, 12))
        End Function
    End Class

    Public Class PrimitiveCollection
        Inherits System.Collections.ObjectModel.Collection(Of Primitive)
        Friend Owner As Control
        Public Sub AddRange(items As Primitive())
            For Each p In items
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Primitive)
            MyBase.InsertItem(index, item)
            Owner?.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Invalidate()
        End Sub
    End Class

    ''' <summary>A Panel with a rounded border and titles (primitives) drawn on its top border.</summary>
    Public Class GradientPanelExt
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Class ThemeStyleInfo
            Public Property BackColor As Color
            Public Property BorderColor As Color
            Public Property BorderThickness As Integer = 1
            Public Property InnerBorderColor As Color
            Public Property CornerRadius As Integer
        End Class
        Public ReadOnly Property ThemeStyle As New ThemeStyleInfo
        Public ReadOnly Property Primitives As New PrimitiveCollection With {.Owner = Me}
        Public Property Border As Padding
        Public Property BorderColor As Color
        Public Property CornerRadius As Integer
        Public Property InnerBorderColor As Color
        Public Property InnerBackgroundBrush As Syncfusion.Drawing.BrushInfo
        Public Property BorderGap As Integer
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Global.System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            Dim grosor = Math.Max(1, ThemeStyle.BorderThickness)
            Dim arriba = If(Primitives.Count > 0, Math.Max(Border.Top \ 2, 10), grosor)
            Dim r As New Rectangle(grosor \ 2, arriba, Width - grosor - 1, Height - arriba - grosor \ 2 - 1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim fondo = If(InnerBackgroundBrush Is Nothing, BackColor, InnerBackgroundBrush.BackColor)
            Using camino = Redondeado(r, CornerRadius)
                If InnerBackgroundBrush IsNot Nothing Then
                    Using b As New SolidBrush(fondo)
                        g.FillPath(b, camino)
                    End Using
                End If
                Using p As New Pen(If(BorderColor.IsEmpty, ForeColor, BorderColor), grosor)
                    g.DrawPath(p, camino)
                End Using
            End Using
            For Each pr In Primitives
                pr.Pintar(g, New Rectangle(CornerRadius, 0, Width - 2 * CornerRadius, Math.Max(arriba * 2, pr.Size.Height)), fondo)
            Next
        End Sub
        Friend Shared Function Redondeado(r As Rectangle, radio As Integer) As Global.System.Drawing.Drawing2D.GraphicsPath
            Dim c As New Global.System.Drawing.Drawing2D.GraphicsPath
            Dim d = Math.Min(radio * 2, Math.Min(r.Width, r.Height))
            If d <= 1 Then
                c.AddRectangle(r)
                Return c
            End If
            c.AddArc(r.X, r.Y, d, d, 180, 90)
            c.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            c.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            c.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            c.CloseFigure()
            Return c
        End Function
    End Class

    Public Class TabPageAdv
        Inherits TabPage
        Friend Owner As TabControlAdv
        Private _tabVisible As Boolean = True
        ''' <summary>
        ''' Stored but never drawn, because OnDrawItem paints only the tab's background and text.
        ''' The real TabControlAdv shows this image on the tab beside its text.
        ''' </summary>
        Public Property Image As Image
        Public Property ImageSize As Size
        Public Property ShowCloseButton As Boolean
        Public Property ThemesEnabled As Boolean
        Public Property TabFont As Font
        Public Property TabForeColor As Color
        ''' <summary>False takes the page out of its TabControlAdv; True puts it back at its original place.</summary>
        Public Property TabVisible As Boolean
            Get
                Return _tabVisible
            End Get
            Set(value As Boolean)
                _tabVisible = value
                Owner?.MostrarPagina(Me)
            End Set
        End Property
    End Class

    Public Class TabPageAdvCollection
        Private ReadOnly Paginas As List(Of TabPageAdv)
        Friend Sub New(paginas As List(Of TabPageAdv))
            Me.Paginas = paginas
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As TabPageAdv
            Get
                Return Paginas(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Paginas.Count
            End Get
        End Property
    End Class

    ''' <summary>A TabControl whose pages are TabPageAdv; TabPages lists hidden pages too, in their original order.</summary>
    Public Class TabControlAdv
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Class TabStyleInfo
            Public Property ActiveBackColor As Color
            Public Property ActiveBorderColor As Color
            Public Property ActiveCloseButtonBackColor As Color
            Public Property ActiveCloseButtonForeColor As Color
            Public Property ActiveFont As Font
            Public Property ActiveForeColor As Color
            Public Property DisabledActiveForeColor As Color
            Public Property DisabledBackColor As Color
            Public Property DisabledBorderColor As Color
            Public Property DisabledForeColor As Color
            Public Property HoverActiveBorderColor As Color
            Public Property HoverActiveCloseButtonForeColor As Color
            Public Property HoverActiveForeColor As Color
            Public Property HoverInactiveCloseButtonForeColor As Color
            Public Property HoverInactiveForeColor As Color
            Public Property InactiveBackColor As Color
            Public Property InactiveCloseButtonBackColor As Color
            Public Property InactiveCloseButtonForeColor As Color
            Public Property InactiveFont As Font
            Public Property InactiveForeColor As Color
            Public Property PressedCloseButtonBackColor As Color
            Public Property PressedCloseButtonForeColor As Color
            Public Property SeparatorColor As Color
        End Class
        Public Class EditableTabStyleInfo
            Public Property ForeColor As Color
        End Class
        Public Class PrimitiveButtonStyleInfo
            Public Property DisabledNextPageImage As Image
        End Class
        Public Class ThemeStyleInfo
            Public ReadOnly Property TabStyle As New TabStyleInfo
            Public ReadOnly Property EditableTabStyle As New EditableTabStyleInfo
            Public ReadOnly Property PrimitiveButtonStyle As New PrimitiveButtonStyleInfo
            Public Property BackColor As Color
            Public Property BorderColor As Color
            Public Property BorderFillColor As Color
            Public Property DisabledBackColor As Color
            Public Property DisabledTabPanelBackColor As Color
            Public Property TabPanelBackColor As Color
        End Class
        Public ReadOnly Property ThemeStyle As New ThemeStyleInfo
        Public Property ActiveTabColor As Color
        Public Property ActiveTabFont As Font
        Public Property ActiveTabForeColor As Color
        Public Property InactiveTabColor As Color
        Public Property InActiveTabForeColor As Color
        Public Property BorderStyle As BorderStyle
        Public Property BorderVisible As Boolean
        Public Property BorderWidth As Integer
        Public Property FixedSingleBorderColor As Color
        Public Property LevelTextAndImage As Boolean
        Public Property TextAlignment As StringAlignment = StringAlignment.Center
        Public Property ThemeName As String
        Public Property ThemesEnabled As Boolean
        Public Property BeforeTouchSize As Size
        Public Property FocusOnTabClick As Boolean = True
        Private ReadOnly Todas As New List(Of TabPageAdv)
        Private Moviendo As Boolean

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
            SizeMode = TabSizeMode.Fixed
        End Sub

        ''' <summary>
        ''' This collection offers only indexing and Count, so pages can be added only as child
        ''' controls. The real TabPageAdvCollection can also add, insert and remove pages.
        ''' </summary>
        Public Shadows ReadOnly Property TabPages As New TabPageAdvCollection(Todas)

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, TabPageAdv)
            If p Is Nothing OrElse Moviendo OrElse Todas.Contains(p) Then Return
            Todas.Add(p)
            p.Owner = Me
            If Not p.TabVisible Then BeginInvokeSeguro(Sub() MostrarPagina(p))
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            Dim p = TryCast(e.Control, TabPageAdv)
            If p IsNot Nothing AndAlso Not Moviendo Then
                Todas.Remove(p)
                p.Owner = Nothing
            End If
        End Sub

        Private Sub BeginInvokeSeguro(a As Action)
            If IsHandleCreated Then BeginInvoke(a) Else a()
        End Sub

        Friend Sub MostrarPagina(p As TabPageAdv)
            Dim dentro = MyBase.TabPages.Contains(p)
            If p.TabVisible = dentro Then Return
            Moviendo = True
            Try
                If p.TabVisible Then
                    Dim pos = Todas.TakeWhile(Function(x) x IsNot p).Count(Function(x) MyBase.TabPages.Contains(x))
                    MyBase.TabPages.Insert(pos, p)
                Else
                    MyBase.TabPages.Remove(p)
                End If
            Finally
                Moviendo = False
            End Try
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            If e.Index < 0 OrElse e.Index >= MyBase.TabPages.Count Then Return
            Dim p = TryCast(MyBase.TabPages(e.Index), TabPageAdv)
            Dim activa = (e.Index = SelectedIndex)
            Dim st = ThemeStyle.TabStyle
            Dim fondo = If(activa, Primero(ActiveTabColor, st.ActiveBackColor, SystemColors.ControlLight), Primero(InactiveTabColor, st.InactiveBackColor, BackColor))
            Dim texto = If(activa, Primero(ActiveTabForeColor, st.ActiveForeColor, ForeColor), Primero(If(p Is Nothing, Color.Empty, p.TabForeColor), InActiveTabForeColor, st.InactiveForeColor, ForeColor))
            Dim fuente = If(activa, If(ActiveTabFont, If(st.ActiveFont, Font)), If(p?.TabFont, If(st.InactiveFont, Font)))
            Using b As New SolidBrush(fondo)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(TextAlignment = StringAlignment.Near, TextFormatFlags.Left, If(TextAlignment = StringAlignment.Far, TextFormatFlags.Right, TextFormatFlags.HorizontalCenter))
            TextRenderer.DrawText(e.Graphics, MyBase.TabPages(e.Index).Text, fuente, Rectangle.Inflate(e.Bounds, -4, 0), texto, flags)
        End Sub

        Private Shared Function Primero(ParamArray colores As Color()) As Color
            Return colores.FirstOrDefault(Function(c) Not c.IsEmpty)
        End Function
    End Class

    Public Enum ProgressBarBackgroundStyles
        None
        Solid
        VerticalGradient
        Gradient
        Tube
        Gradient2
        Image
        Office2016
    End Enum

    Public Enum ProgressBarStyles
        Constant
        Gradient
        Tube
        Segment
        Image
        Office2016
        Metro
        WaitingGradient
        Horizontal
        WaitingEmboss
    End Enum

    Public Enum ProgressBarTextStyles
        Percentage
        Value
        Custom
    End Enum

    ''' <summary>A ProgressBar drawn with ForeColor on BackColor and, when TextVisible, its text in FontColor.</summary>
    Public Class ProgressBarAdv
        Inherits ProgressBar
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Property FontColor As Color = Color.Black
        Public Property BackgroundStyle As ProgressBarBackgroundStyles
        Public Property BackMultipleColors As Color()
        Public Property MultipleColors As Color()
        Public Property BackSegments As Boolean
        Public Property Border3DStyle As Border3DStyle
        Public Property BorderStyle As BorderStyle
        Public Property CustomText As String
        Public Property CustomWaitingRender As Boolean
        Public Property ForegroundImage As Image
        Public Property ProgressFallbackStyle As ProgressBarStyles
        ''' <summary>
        ''' OnPaint ignores this, BackgroundStyle, the colour arrays, the segment settings and
        ''' ForegroundImage. It always paints one flat bar in ForeColor on BackColor. The real
        ''' ProgressBarAdv draws the gradient, tube, segment, image and waiting styles these values
        ''' name.
        ''' </summary>
        Public Property ProgressStyle As ProgressBarStyles
        Public Property SegmentWidth As Integer
        Public Property TextAlignment As TextAlignment = TextAlignment.Center
        Public Property TextShadow As Boolean
        Public Property TextVisible As Boolean = True
        Public Property TextStyle As ProgressBarTextStyles
        Public Property ThemeName As String
        Public Property WaitingGradientInterval As Integer
        Public Property WaitingGradientWidth As Integer
        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, v))
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            Dim rango = Math.Max(1, Maximum - Minimum)
            Dim ancho = CInt((Width - 2) * (MyBase.Value - Minimum) / rango)
            Using b As New SolidBrush(ForeColor)
                g.FillRectangle(b, 1, 1, ancho, Height - 2)
            End Using
            If BorderStyle <> BorderStyle.None Then
                Using p As New Pen(ForeColor)
                    g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
                End Using
            End If
            If TextVisible Then
                Dim t = If(TextStyle = ProgressBarTextStyles.Custom, If(CustomText, Text),
                           If(TextStyle = ProgressBarTextStyles.Value, MyBase.Value.ToString(), CInt(100 * (MyBase.Value - Minimum) / rango) & " %"))
                Dim f = TextFormatFlags.VerticalCenter Or If(TextAlignment = TextAlignment.Left, TextFormatFlags.Left, If(TextAlignment = TextAlignment.Right, TextFormatFlags.Right, TextFormatFlags.HorizontalCenter))
                TextRenderer.DrawText(g, t, Font, ClientRectangle, FontColor, f)
            End If
        End Sub
    End Class

    Public Class TrackBarEx
        Inherits TrackBar
        Public Enum Theme
            [Default]
            Office2007
            Office2010
            Metro
            Office2016
        End Enum
        Public Class ThemeStyleInfo
            Public Property BackColor As Color
            Public Property DisabledBackColor As Color
            Public Property ShowDivider As Boolean
            Public Property TrackBarColor As Color
        End Class
        Public ReadOnly Property ThemeStyle As New ThemeStyleInfo
        Public Property BeforeTouchSize As Size
        Public Property ButtonColor As Color
        Public Property ButtonSignColor As Color
        Public Property CanOverrideStyle As Boolean
        Public Property DecreaseButtonSize As Size
        Public Property IncreaseButtonSize As Size
        Public Property HighlightedButtonColor As Color
        Public Property PushedButtonEndColor As Color
        ''' <summary>
        ''' Stored but never read: the control is a plain WinForms TrackBar and shows no buttons.
        ''' The real TrackBarEx draws decrease and increase buttons at its ends when this is True.
        ''' </summary>
        Public Property ShowButtons As Boolean
        Public Property ShowFocusRect As Boolean
        Public Property Style As Theme
        Public Property ThemeName As String
        Public Property TimerInterval As Integer
        Public Sub New(minimo As Integer, maximo As Integer)
            Minimum = minimo
            Maximum = maximo
            TickStyle = TickStyle.None
        End Sub
    End Class

    Public Enum PrecisionMode
        Standard
        Half
        Exact
    End Enum

    Public Class CustomImageCollection
        Inherits List(Of Image)
    End Class

    Public Class ResetButton
        Public Property Visible As Boolean
    End Class

    ''' <summary>Five stars filled up to Value (rounded to the Precision), read-only or clickable.</summary>
    Public Class RatingControl
        Inherits Control
        Private _value As Double
        Public Property ApplyGradientColors As Boolean
        ''' <summary>
        ''' Never read: OnPaint always draws ItemsCount five-pointed star polygons, and no reset
        ''' button appears. The real RatingControl draws the given images in place of its shapes.
        ''' </summary>
        Public Property Images As CustomImageCollection
        Public Property Precision As PrecisionMode
        Public Property [ReadOnly] As Boolean
        Public Property ResetButton As ResetButton
        Public Property ThemeName As String
        Public Property ItemsCount As Integer = 5
        Public Property SelectedColor As Color = Color.FromArgb(255, 185, 0)
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property Value As Double
            Get
                Return _value
            End Get
            Set(v As Double)
                _value = Math.Max(0, Math.Min(ItemsCount, v))
                Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If Not [ReadOnly] Then Value = Math.Ceiling(e.X * ItemsCount / Math.Max(1, Width))
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = Global.System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            Dim lado = Math.Min(Height - 2, (Width - 2) \ ItemsCount)
            Dim v = If(Precision = PrecisionMode.Standard, Math.Round(_value), If(Precision = PrecisionMode.Half, Math.Round(_value * 2) / 2, _value))
            For i = 0 To ItemsCount - 1
                Dim pts(9) As PointF
                For k = 0 To 9
                    Dim rad = If(k Mod 2 = 0, lado / 2, lado / 5)
                    Dim ang = Math.PI * (k * 36 - 90) / 180
                    pts(k) = New PointF(CSng(1 + i * lado + lado / 2 + rad * Math.Cos(ang)), CSng(1 + lado / 2 + rad * Math.Sin(ang)))
                Next
                Using b As New SolidBrush(Color.LightGray), s As New SolidBrush(SelectedColor), p As New Pen(Color.Gray)
                    g.FillPolygon(b, pts)
                    Dim lleno = Math.Max(0, Math.Min(1, v - i))
                    If lleno > 0 Then
                        g.SetClip(New RectangleF(1 + i * lado, 0, CSng(lado * lleno), Height))
                        g.FillPolygon(s, pts)
                        g.ResetClip()
                    End If
                    g.DrawPolygon(p, pts)
                End Using
            Next
        End Sub
    End Class

    Public Class ContextMenuStripEx
        Inherits ContextMenuStrip
        Public Enum ContextMenuStyle
            [Default]
            Office2007
            Office2010
            VS2010
            Metro
            Office2016
        End Enum
        Public Class ThemeStyleInfo
            Public Property BackColor As Color
        End Class
        Public ReadOnly Property ThemeStyle As New ThemeStyleInfo
        Public Property MetroColor As Color
        Public Property Style As ContextMenuStyle
        Public Property ThemeName As String
        Protected Overrides Sub OnOpening(e As System.ComponentModel.CancelEventArgs)
            If Not ThemeStyle.BackColor.IsEmpty Then BackColor = ThemeStyle.BackColor
            MyBase.OnOpening(e)
        End Sub
    End Class
End Namespace
