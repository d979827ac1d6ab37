' Stand-in for Syncfusion WinForms controls (Syncfusion.SfListView.WinForms, Syncfusion.SfInput.WinForms,
' Syncfusion.Core.WinForms; not available here): SfComboBox with its drop-down list view, SfButton, the tooltip info
' types, SfScrollFrame, SfDateTimeEdit and SfNumericTextBox. Each control does its work through the WinForms control
' it stands for; style values are kept and the ones the control shows (colours, fonts, borders) are applied.

Namespace Syncfusion.WinForms.Controls.Styles
    Public Class ToolTipVisualStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property BorderThickness As Integer
    End Class

    Public Class ButtonVisualStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property HoverBackColor As Color
        Public Property HoverForeColor As Color
        Public Property PressedBackColor As Color
        Public Property PressedForeColor As Color
        Public Property FocusedBackColor As Color
        Public Property FocusedForeColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property Border As New Pen(Color.Empty)
        Public Property HoverBorder As New Pen(Color.Empty)
        Public Property PressedBorder As New Pen(Color.Empty)
        Public Property FocusedBorder As New Pen(Color.Empty)
    End Class
End Namespace

Namespace Syncfusion.WinForms.Controls
    Public Class ToolTipItem
        Public Property Text As String = ""
    End Class

    Public Class ToolTipInfo
        Public Property BorderColor As Color
        Public Property BorderThickness As Integer
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

    Public Class SfScrollFrame
        Inherits ScrollableControl
    End Class

    ''' <summary>A Button painted with the Style colours of its state (disabled, pressed, hover, focused, normal).</summary>
    Public Class SfButton
        Inherits Button
        Public ReadOnly Property Style As New Styles.ButtonVisualStyle
        Public Property AllowWrapText As Boolean
        Public Property TextMargin As Padding
        Private Encima, Pulsado As Boolean
        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            Encima = True : Invalidate() : MyBase.OnMouseEnter(e)
        End Sub
        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            Encima = False : Pulsado = False : Invalidate() : MyBase.OnMouseLeave(e)
        End Sub
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Pulsado = (e.Button = MouseButtons.Left) : Invalidate() : MyBase.OnMouseDown(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Pulsado = False : Invalidate() : MyBase.OnMouseUp(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim s = Style
            Dim fondo = If(s.BackColor.IsEmpty, BackColor, s.BackColor)
            Dim texto = If(s.ForeColor.IsEmpty, ForeColor, s.ForeColor)
            Dim borde = s.Border
            If Not Enabled Then
                fondo = Elegir(s.DisabledBackColor, fondo) : texto = Elegir(s.DisabledForeColor, SystemColors.GrayText)
            ElseIf Pulsado Then
                fondo = Elegir(s.PressedBackColor, fondo) : texto = Elegir(s.PressedForeColor, texto) : borde = If(s.PressedBorder, borde)
            ElseIf Encima Then
                fondo = Elegir(s.HoverBackColor, fondo) : texto = Elegir(s.HoverForeColor, texto) : borde = If(s.HoverBorder, borde)
            ElseIf Focused Then
                fondo = Elegir(s.FocusedBackColor, fondo) : texto = Elegir(s.FocusedForeColor, texto) : borde = If(s.FocusedBorder, borde)
            End If
            If borde IsNot Nothing AndAlso borde.Color.IsEmpty Then borde = s.Border
            Dim g = e.Graphics
            g.Clear(If(fondo.A = 0 AndAlso Parent IsNot Nothing, Parent.BackColor, fondo))
            Dim area = New Rectangle(TextMargin.Left, TextMargin.Top, Width - TextMargin.Horizontal, Height - TextMargin.Vertical)
            area = New Rectangle(area.X + Padding.Left, area.Y + Padding.Top, area.Width - Padding.Horizontal, area.Height - Padding.Vertical)
            If Image IsNot Nothing Then
                Dim r = Alinear(Image.Size, area, ImageAlign)
                g.DrawImage(Image, r)
            End If
            TextRenderer.DrawText(g, Text, Font, area, texto, Banderas(TextAlign) Or If(AllowWrapText, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis))
            If borde IsNot Nothing AndAlso Not borde.Color.IsEmpty AndAlso borde.Color.A > 0 Then
                Dim w = CInt(Math.Max(1, borde.Width))
                Using p As New Pen(borde.Color, w)
                    g.DrawRectangle(p, w \ 2, w \ 2, Width - w, Height - w)
                End Using
            End If
        End Sub
        Private Shared Function Elegir(c As Color, otro As Color) As Color
            Return If(c.IsEmpty, otro, c)
        End Function
        Friend Shared Function Banderas(a As ContentAlignment) As TextFormatFlags
            Dim f = TextFormatFlags.NoPrefix
            If (a And (ContentAlignment.TopLeft Or ContentAlignment.TopCenter Or ContentAlignment.TopRight)) <> 0 Then
                f = f Or TextFormatFlags.Top
            ElseIf (a And (ContentAlignment.BottomLeft Or ContentAlignment.BottomCenter Or ContentAlignment.BottomRight)) <> 0 Then
                f = f Or TextFormatFlags.Bottom
            Else
                f = f Or TextFormatFlags.VerticalCenter
            End If
            If (a And (ContentAlignment.TopLeft Or ContentAlignment.MiddleLeft Or ContentAlignment.BottomLeft)) <> 0 Then
                f = f Or TextFormatFlags.Left
            ElseIf (a And (ContentAlignment.TopRight Or ContentAlignment.MiddleRight Or ContentAlignment.BottomRight)) <> 0 Then
                f = f Or TextFormatFlags.Right
            Else
                f = f Or TextFormatFlags.HorizontalCenter
            End If
            Return f
        End Function
        Friend Shared Function Alinear(tam As Size, area As Rectangle, a As ContentAlignment) As Rectangle
            Dim f = Banderas(a)
            Dim x = If((f And TextFormatFlags.Right) <> 0, area.Right - tam.Width, If((f And TextFormatFlags.HorizontalCenter) <> 0, area.X + (area.Width - tam.Width) \ 2, area.X))
            Dim y = If((f And TextFormatFlags.Bottom) <> 0, area.Bottom - tam.Height, If((f And TextFormatFlags.VerticalCenter) <> 0, area.Y + (area.Height - tam.Height) \ 2, area.Y))
            Return New Rectangle(New Point(x, y), tam)
        End Function
    End Class
End Namespace

Namespace Syncfusion.WinForms.ListView.Enums
    Public Enum DropDownStyle
        DropDown
        DropDownList
    End Enum
    Public Enum ComboBoxMode
        SingleSelection
        MultiSelection
    End Enum
End Namespace

Namespace Syncfusion.WinForms.ListView.Styles
    Public Class ComboBoxEditorStyleInfo
        Friend Cambio As Action
        Private _fore, _back As Color
        Private _font As Font
        Public Property BorderColor As Color
        Public Property FocusedBorderColor As Color
        Public Property FocusedCuesColor As Color
        Public Property HoverBorderColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledBorderColor As Color
        Public Property WatermarkForeColor As Color
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(v As Color)
                _fore = v : Cambio?.Invoke()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(v As Color)
                _back = v : Cambio?.Invoke()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(v As Font)
                _font = v : Cambio?.Invoke()
            End Set
        End Property
    End Class
    Public Class DropDownButtonStyleInfo
        Public Property PressedBackColor As Color
    End Class
    Public Class DropDownStyleInfo
        Public Property BorderColor As Color
        Public Property GripperForeColor As Color
    End Class
    Public Class TokenStyleInfo
        Public Property CloseButtonBackColor As Color
        Public Property Font As Font
    End Class
    Public Class ComboBoxStyleInfo
        Public ReadOnly Property DropDownButtonStyle As New DropDownButtonStyleInfo
        Public ReadOnly Property DropDownStyle As New DropDownStyleInfo
        Public ReadOnly Property EditorStyle As New ComboBoxEditorStyleInfo
        Public ReadOnly Property ReadOnlyEditorStyle As New ComboBoxEditorStyleInfo
        Public ReadOnly Property TokenStyle As New TokenStyleInfo
        Public ReadOnly Property ToolTipStyle As New Syncfusion.WinForms.Controls.Styles.ToolTipVisualStyle
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
    End Class
    Public Class ItemStyleInfo
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property Font As Font
    End Class
End Namespace

Namespace Syncfusion.WinForms.ListView.Events
    Public Class DrawItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property ItemData As Object
        Public ReadOnly Property ItemIndex As Integer
        Public ReadOnly Property Style As Styles.ItemStyleInfo
        Public Sub New(itemData As Object, itemIndex As Integer, style As Styles.ItemStyleInfo)
            Me.ItemData = itemData : Me.ItemIndex = itemIndex : Me.Style = style
        End Sub
    End Class
    Public Class DropDownOpeningEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class
    Public Class DropDownClosedEventArgs
        Inherits EventArgs
    End Class
End Namespace

Namespace Syncfusion.WinForms.ListView
    Public Class ListViewItems
        Private ReadOnly Lista As ComboBox.ObjectCollection
        Friend Sub New(lista As ComboBox.ObjectCollection)
            Me.Lista = lista
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return Lista(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return Lista.Count
            End Get
        End Property
    End Class

    Public Class ListViewView
        Public ReadOnly Property Items As ListViewItems
        Friend Sub New(items As ListViewItems)
            Me.Items = items
        End Sub
    End Class

    ''' <summary>The drop-down list of an SfComboBox: its items, the checked ones, and the DrawItem event raised per item.</summary>
    Public Class SfListView
        Private ReadOnly Combo As ComboBox
        Public ReadOnly Property View As ListViewView
        Public ReadOnly Property CheckedItems As New System.Collections.ObjectModel.ObservableCollection(Of Object)
        Public Event DrawItem(sender As Object, e As Events.DrawItemEventArgs)
        Friend Sub New(combo As ComboBox, datos As ComboBox.ObjectCollection)
            Me.Combo = combo
            View = New ListViewView(New ListViewItems(datos))
        End Sub
        Public Property ItemHeight As Integer
            Get
                Return Combo.ItemHeight
            End Get
            Set(v As Integer)
                Combo.ItemHeight = v
            End Set
        End Property
        Friend Sub OnDrawItem(e As Events.DrawItemEventArgs)
            RaiseEvent DrawItem(Me, e)
        End Sub
    End Class

    Public Class DropDownControlInfo
        Public Property ShowButtons As Boolean
    End Class

    ''' <summary>
    ''' A drop-down list hosting a WinForms ComboBox drawn by its owner, so DropDownListView.DrawItem can colour each item.
    ''' In MultiSelection mode the drop-down is a checked list; the checked items, joined with DelimiterChar, are the Text.
    ''' </summary>
    Public Class SfComboBox
        Inherits Syncfusion.Windows.Forms.Core.BaseControl
        Private WithEvents Cmb As New ComboBox With {.DrawMode = DrawMode.OwnerDrawFixed, .DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat}
        Private ReadOnly Datos As New ComboBox With {.Sorted = False}
        Private _dataSource As Object
        Private _textoLibre As String
        Private _modo As Enums.ComboBoxMode
        Public ReadOnly Property Style As New Styles.ComboBoxStyleInfo
        Public ReadOnly Property DropDownListView As SfListView
        ''' <summary>
        ''' DropDownControl.ShowButtons is never read, so the checked drop-down that
        ''' MostrarListaMarcada builds has no OK and Cancel buttons in this stub, unlike
        ''' Syncfusion's SfComboBox, which adds them to the drop-down when ShowButtons is True.
        ''' </summary>
        Public ReadOnly Property DropDownControl As New DropDownControlInfo
        ''' <summary>
        ''' DropDownStyle is only stored: the hosted ComboBox is always created as a DropDownList,
        ''' so choosing DropDown never lets the user type into the editor in this stub, unlike
        ''' Syncfusion's SfComboBox, where DropDown makes the editor text editable.
        ''' </summary>
        Public Property DropDownStyle As Enums.DropDownStyle = Enums.DropDownStyle.DropDownList
        ''' <summary>
        ''' AllowDropDownResize and ShowToolTip are only stored and read nowhere here, so the
        ''' drop-down has no resize gripper and no tooltip is shown. Syncfusion's SfComboBox acts on
        ''' both.
        ''' </summary>
        Public Property AllowDropDownResize As Boolean
        Public Property AllowNull As Boolean
        Public Property ShowToolTip As Boolean
        Public Property Watermark As String = ""
        Public Property DelimiterChar As String = ","
        Public Event SelectedIndexChanged As EventHandler
        Public Event DropDownOpening(sender As Object, e As Events.DropDownOpeningEventArgs)
        Public Event DropDownClosed(sender As Object, e As Events.DropDownClosedEventArgs)

        Public Sub New()
            DropDownListView = New SfListView(Cmb, Datos.Items)
            Controls.Add(Cmb)
            Style.ReadOnlyEditorStyle.Cambio = AddressOf AplicarEstilo
            AddHandler DropDownListView.CheckedItems.CollectionChanged, Sub() If ComboBoxMode = Enums.ComboBoxMode.MultiSelection Then ActualizarTextoMarcado()
        End Sub

        Protected Overrides ReadOnly Property ColorBorde As Color
            Get
                If Style.BorderStyle = BorderStyle.None Then Return Color.Empty
                Dim es = Style.ReadOnlyEditorStyle
                If Not Enabled AndAlso Not es.DisabledBorderColor.IsEmpty Then Return es.DisabledBorderColor
                If Cmb.Focused AndAlso Not es.FocusedBorderColor.IsEmpty Then Return es.FocusedBorderColor
                Return es.BorderColor
            End Get
        End Property

        Protected Overrides ReadOnly Property AreaBorde As Rectangle
            Get
                Return Rectangle.Inflate(Cmb.Bounds, 1, 1)
            End Get
        End Property

        Private Sub AplicarEstilo()
            Dim es = Style.ReadOnlyEditorStyle
            If es.Font IsNot Nothing Then Cmb.Font = es.Font
            Cmb.ForeColor = If(es.ForeColor.IsEmpty, ForeColor, es.ForeColor)
            Cmb.BackColor = If(Not Enabled AndAlso Not es.DisabledBackColor.IsEmpty, es.DisabledBackColor, If(es.BackColor.IsEmpty, SystemColors.Window, es.BackColor))
            Cmb.Invalidate()
            Invalidate()
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            AplicarEstilo()
        End Sub

        Public Property ComboBoxMode As Enums.ComboBoxMode
            Get
                Return _modo
            End Get
            Set(v As Enums.ComboBoxMode)
                _modo = v
                RellenarCombo()
            End Set
        End Property

        ''' <summary>Select-all only exists in the checked (multi-selection) list, so allowing it turns that mode on.</summary>
        Public Property AllowSelectAll As Boolean
            Get
                Return _allowSelectAll
            End Get
            Set(v As Boolean)
                _allowSelectAll = v
                If v Then ComboBoxMode = Enums.ComboBoxMode.MultiSelection
            End Set
        End Property
        Private _allowSelectAll As Boolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(v As Object)
                _dataSource = v
                Datos.Items.Clear()
                If TypeOf v Is System.Collections.IEnumerable AndAlso Not TypeOf v Is String Then
                    For Each o In CType(v, System.Collections.IEnumerable)
                        Datos.Items.Add(o)
                    Next
                End If
                DropDownListView.CheckedItems.Clear()
                RellenarCombo()
            End Set
        End Property

        Private Sub RellenarCombo()
            Cmb.BeginUpdate()
            Cmb.Items.Clear()
            If _modo = Enums.ComboBoxMode.SingleSelection Then
                For Each o In Datos.Items
                    Cmb.Items.Add(o)
                Next
            End If
            Cmb.EndUpdate()
            _textoLibre = Nothing
            If _modo = Enums.ComboBoxMode.MultiSelection Then
                ActualizarTextoMarcado()
            ElseIf Cmb.Items.Count > 0 Then
                Cmb.SelectedIndex = 0
            End If
        End Sub

        Private Sub ActualizarTextoMarcado()
            _textoLibre = String.Join(DelimiterChar, DropDownListView.CheckedItems.Select(Function(o) Cmb.GetItemText(o)))
            Cmb.Invalidate()
            OnTextChanged(EventArgs.Empty)
        End Sub

        Public ReadOnly Property CheckedItems As System.Collections.ObjectModel.ObservableCollection(Of Object)
            Get
                Return DropDownListView.CheckedItems
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Cmb.SelectedIndex
            End Get
            Set(v As Integer)
                If v >= -1 AndAlso v < Cmb.Items.Count Then Cmb.SelectedIndex = v
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Return Cmb.SelectedItem
            End Get
            Set(v As Object)
                Cmb.SelectedItem = v
            End Set
        End Property

        ''' <summary>
        ''' SelectedValue reads and writes the selected item itself, because this stub has no
        ''' ValueMember. Syncfusion's SfComboBox gives the ValueMember value of the selected item
        ''' instead.
        ''' </summary>
        Public Property SelectedValue As Object
            Get
                Return Cmb.SelectedItem
            End Get
            Set(v As Object)
                Cmb.SelectedItem = v
            End Set
        End Property

        Public Property MaxDropDownItems As Integer
            Get
                Return Cmb.MaxDropDownItems
            End Get
            Set(v As Integer)
                Cmb.MaxDropDownItems = Math.Max(1, Math.Min(100, v))
            End Set
        End Property

        ''' <summary>An item's text selects it; other text is shown with nothing selected.</summary>
        Public Overrides Property Text As String
            Get
                If Cmb Is Nothing Then Return MyBase.Text
                If Cmb.SelectedIndex >= 0 Then Return Cmb.GetItemText(Cmb.SelectedItem)
                Return If(_textoLibre, "")
            End Get
            Set(v As String)
                If Cmb Is Nothing Then
                    MyBase.Text = v
                    Return
                End If
                Dim i = If(_modo = Enums.ComboBoxMode.SingleSelection, Cmb.FindStringExact(v), -1)
                If i >= 0 Then
                    Cmb.SelectedIndex = i
                Else
                    _textoLibre = v
                    Cmb.Invalidate()
                End If
            End Set
        End Property

        Public Sub ShowDropDown()
            If _modo = Enums.ComboBoxMode.MultiSelection Then MostrarListaMarcada() Else Cmb.DroppedDown = True
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Cmb.Focus()
        End Sub

        Private Sub Cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb.SelectedIndexChanged
            If Cmb.SelectedIndex >= 0 Then _textoLibre = Nothing
            RaiseEvent SelectedIndexChanged(Me, e)
            OnTextChanged(e)
        End Sub

        Private Sub Cmb_DropDown(sender As Object, e As EventArgs) Handles Cmb.DropDown
            Dim args As New Events.DropDownOpeningEventArgs
            RaiseEvent DropDownOpening(Me, args)
            If _modo = Enums.ComboBoxMode.MultiSelection OrElse args.Cancel Then
                BeginInvoke(Sub()
                                Cmb.DroppedDown = False
                                If Not args.Cancel Then MostrarListaMarcada()
                            End Sub)
            End If
        End Sub

        Private Sub Cmb_DropDownClosed(sender As Object, e As EventArgs) Handles Cmb.DropDownClosed
            If _modo = Enums.ComboBoxMode.SingleSelection Then RaiseEvent DropDownClosed(Me, New Events.DropDownClosedEventArgs)
        End Sub

        Private Sub Cmb_Enter(sender As Object, e As EventArgs) Handles Cmb.Enter, Cmb.Leave
            Invalidate()
        End Sub

        Private Sub Cmb_DrawItem(sender As Object, e As DrawItemEventArgs) Handles Cmb.DrawItem
            Dim es = Style.ReadOnlyEditorStyle
            Dim edicion = (e.State And DrawItemState.ComboBoxEdit) <> 0
            Dim seleccion = (e.State And DrawItemState.Selected) <> 0 AndAlso Not edicion
            Dim fondo = If(seleccion, Color.FromArgb(225, 235, 245), Cmb.BackColor)
            Dim texto As String, tinta As Color = Cmb.ForeColor
            If e.Index >= 0 Then
                Dim item = Cmb.Items(e.Index)
                texto = Cmb.GetItemText(item)
                Dim args As New Events.DrawItemEventArgs(item, e.Index, New Styles.ItemStyleInfo With {.ForeColor = tinta, .BackColor = fondo, .Font = Cmb.Font})
                DropDownListView.OnDrawItem(args)
                tinta = args.Style.ForeColor
            ElseIf Not String.IsNullOrEmpty(_textoLibre) Then
                texto = _textoLibre
            Else
                texto = Watermark
                If Not es.WatermarkForeColor.IsEmpty Then tinta = es.WatermarkForeColor
            End If
            Using b As New SolidBrush(fondo)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, texto, Cmb.Font, e.Bounds, tinta, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
        End Sub

        Private Sub MostrarListaMarcada()
            Dim lista As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None, .Font = Cmb.Font, .BackColor = Cmb.BackColor,
                .ForeColor = Cmb.ForeColor, .IntegralHeight = False}
            Dim desfase = If(AllowSelectAll, 1, 0)
            If AllowSelectAll Then lista.Items.Add("(Todos)", Datos.Items.Count > 0 AndAlso CheckedItems.Count = Datos.Items.Count)
            For Each o In Datos.Items
                lista.Items.Add(o, CheckedItems.Contains(o))
            Next
            lista.Size = New Size(Width, Math.Min(MaxDropDownItems, Math.Max(1, lista.Items.Count)) * lista.ItemHeight + 4)
            Dim cambiando = False
            AddHandler lista.ItemCheck,
                Sub(s, ev)
                    If cambiando Then Return
                    cambiando = True
                    Dim poner = (ev.NewValue = CheckState.Checked)
                    If ev.Index < desfase Then
                        For i = desfase To lista.Items.Count - 1
                            lista.SetItemChecked(i, poner)
                            Marcar(Datos.Items(i - desfase), poner)
                        Next
                    Else
                        Marcar(Datos.Items(ev.Index - desfase), poner)
                        If desfase = 1 Then lista.SetItemChecked(0, CheckedItems.Count = Datos.Items.Count)
                    End If
                    cambiando = False
                End Sub
            Dim anfitrion As New ToolStripControlHost(lista) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = lista.Size}
            Dim desplegable As New ToolStripDropDown With {.Padding = Padding.Empty}
            desplegable.Items.Add(anfitrion)
            AddHandler desplegable.Closed, Sub() RaiseEvent DropDownClosed(Me, New Events.DropDownClosedEventArgs)
            desplegable.Show(Me, New Point(0, Height))
        End Sub

        Private Sub Marcar(item As Object, marcar As Boolean)
            If marcar AndAlso Not CheckedItems.Contains(item) Then
                CheckedItems.Add(item)
            ElseIf Not marcar Then
                CheckedItems.Remove(item)
            End If
        End Sub
    End Class
End Namespace

Namespace Syncfusion.WinForms.Input.Enums
    Public Enum DateTimePattern
        ShortDate
        LongDate
        ShortTime
        LongTime
        ShortDateShortTime
        Custom
        FullDateTime
        CustomPattern
    End Enum
    Public Enum DateTimeEditingMode
        [Default]
        Mask
    End Enum
    Public Enum NavigationButtonAlignment
        Left
        Center
        Right
    End Enum
    Public Enum ValidationResetOption
        Always
        OnlyWhenInvalid
    End Enum
End Namespace

Namespace Syncfusion.WinForms.Input
    Public Class CellStyleInfo
        Public Property SelectedCellForeColor As Color
        Public Property SelectedCellBorderColor As Color
    End Class
    Public Class CalendarStyleInfo
        Public ReadOnly Property Cell As New CellStyleInfo
    End Class
    Public Class CalendarInfo
        Public ReadOnly Property Style As New CalendarStyleInfo
        Public Property EnableAnimation As Boolean = True
        Public Property NavigationButtonAlignment As Enums.NavigationButtonAlignment
        Public Property HeaderHeight As Integer
        Public Property FooterHeight As Integer
        Public Property ShowToday As Boolean
    End Class
    Public Class DateTimeEditStyleInfo
        Friend Owner As Control
        Private _fore As Color
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(v As Color)
                _fore = v
                Owner.ForeColor = v
            End Set
        End Property
    End Class

    ''' <summary>A DateTimePicker whose Value may be Nothing and whose display follows DateTimePattern and Format.</summary>
    Public Class SfDateTimeEdit
        Inherits DateTimePicker
        Private _nulo As Boolean
        Private _patron As Enums.DateTimePattern = Enums.DateTimePattern.ShortDate
        Private _formato As String = ""
        Public ReadOnly Property Style As New DateTimeEditStyleInfo With {.Owner = Me}
        ''' <summary>
        ''' MonthCalendar, DateTimeEditingMode and DropDownSize are only stored, because the
        ''' drop-down is the native DateTimePicker calendar, which reads none of them. In
        ''' Syncfusion's SfDateTimeEdit, these settings shape the calendar, its size and how the
        ''' date is edited.
        ''' </summary>
        Public ReadOnly Property MonthCalendar As New CalendarInfo
        Public Property DateTimeEditingMode As Enums.DateTimeEditingMode
        Public Property DropDownSize As Size
        Public Sub New()
            AplicarFormato()
        End Sub
        Public Shadows Property Value As DateTime?
            Get
                ' A Nothing Value only sets the flag: the base DateTimePicker keeps drawing its
                ' last date, and only DateTimeText comes back empty. Syncfusion's SfDateTimeEdit
                ' shows no date in the editor for a null Value.
                If _nulo Then Return Nothing
                Return MyBase.Value
            End Get
            Set(v As DateTime?)
                _nulo = Not v.HasValue
                If v.HasValue Then MyBase.Value = New DateTime(Math.Max(MinDate.Ticks, Math.Min(MaxDate.Ticks, v.Value.Ticks)))
            End Set
        End Property
        Public Property DateTimePattern As Enums.DateTimePattern
            Get
                Return _patron
            End Get
            Set(v As Enums.DateTimePattern)
                _patron = v
                AplicarFormato()
            End Set
        End Property
        Public Shadows Property Format As String
            Get
                Return _formato
            End Get
            Set(v As String)
                _formato = If(v, "")
                AplicarFormato()
            End Set
        End Property
        Public Shadows Property MaxDateTime As DateTime
            Get
                Return MaxDate
            End Get
            Set(v As DateTime)
                MaxDate = If(v > DateTimePicker.MaximumDateTime, DateTimePicker.MaximumDateTime, v)
            End Set
        End Property
        ''' <summary>Without the drop-down button the value is changed with up-down buttons.</summary>
        Public Property ShowDropDown As Boolean
            Get
                Return Not ShowUpDown
            End Get
            Set(v As Boolean)
                ShowUpDown = Not v
            End Set
        End Property
        Public ReadOnly Property DateTimeText As String
            Get
                Return If(_nulo, "", Text)
            End Get
        End Property
        Private Sub AplicarFormato()
            Dim cultura = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            MyBase.Format = DateTimePickerFormat.Custom
            Select Case _patron
                Case Enums.DateTimePattern.ShortDate : CustomFormat = cultura.ShortDatePattern
                Case Enums.DateTimePattern.LongDate : CustomFormat = cultura.LongDatePattern
                Case Enums.DateTimePattern.ShortTime : CustomFormat = cultura.ShortTimePattern
                Case Enums.DateTimePattern.LongTime : CustomFormat = cultura.LongTimePattern
                Case Enums.DateTimePattern.ShortDateShortTime : CustomFormat = cultura.ShortDatePattern & " " & cultura.ShortTimePattern
                Case Enums.DateTimePattern.FullDateTime : CustomFormat = cultura.FullDateTimePattern
                Case Else : CustomFormat = If(_formato = "", cultura.ShortDatePattern, _formato)
            End Select
        End Sub
    End Class

    Public Class NumericTextBoxStyleInfo
        Friend Owner As Control
        Private _border As Color
        Public Property DisabledBackColor As Color
        Public Property BorderColor As Color
            Get
                Return _border
            End Get
            Set(v As Color)
                _border = v
                Owner.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>A TextBox holding a number (or Nothing) kept within MinValue and MaxValue, shown with NumberFormatInfo.</summary>
    Public Class SfNumericTextBox
        Inherits TextBox
        Private _nfi As Globalization.NumberFormatInfo = Globalization.CultureInfo.CurrentCulture.NumberFormat
        Private _ultimo As Double?
        Public ReadOnly Property Style As New NumericTextBoxStyleInfo With {.Owner = Me}
        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue
        Public Property AllowNull As Boolean
        Public Property LostFocusValidation As Enums.ValidationResetOption = Enums.ValidationResetOption.OnlyWhenInvalid

        Public Property NumberFormatInfo As Globalization.NumberFormatInfo
            Get
                Return _nfi
            End Get
            Set(v As Globalization.NumberFormatInfo)
                Dim actual = Value
                _nfi = v
                Value = actual
            End Set
        End Property

        Public Property Value As Double?
            Get
                Dim d As Double
                If Double.TryParse(Text, Globalization.NumberStyles.Number, _nfi, d) Then Return d
                Return If(AllowNull, Nothing, _ultimo)
            End Get
            Set(v As Double?)
                If v.HasValue Then v = Math.Max(MinValue, Math.Min(MaxValue, v.Value))
                _ultimo = v
                Text = If(v.HasValue, v.Value.ToString("N", _nfi), "")
            End Set
        End Property

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso
               Not (_nfi.NumberDecimalSeparator & _nfi.NegativeSign & _nfi.NumberGroupSeparator).Contains(e.KeyChar) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Dim d As Double
            If Text.Trim() = "" AndAlso AllowNull Then
                Value = Nothing
            Else
                Value = If(Double.TryParse(Text, Globalization.NumberStyles.Number, _nfi, d), d, If(_ultimo, If(AllowNull, CType(Nothing, Double?), Math.Max(MinValue, 0))))
            End If
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            If Not Style.DisabledBackColor.IsEmpty Then BackColor = If(Enabled, SystemColors.Window, Style.DisabledBackColor)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If BorderStyle = BorderStyle.FixedSingle Then PintarBorde(m, Me, Style.BorderColor)
        End Sub
    End Class
End Namespace
