' Stands in for the Guna.UI2.WinForms control library (not served here): each control is the
' nearest WinForms control, holding the style members the designers set and doing what the
' program's code relies on (toggle/radio buttons, window control boxes, custom check boxes, ...).
Imports System.ComponentModel
Imports Guna.UI2.WinForms.Enums
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms.Suite
    Public Class CustomizableEdges
    End Class
End Namespace

Namespace Guna.UI2.WinForms.Enums
    Public Enum ButtonMode
        DefaultButton
        RadioButton
        ToggleButton
    End Enum

    Public Enum ControlBoxType
        CloseBox
        MinimizeBox
        MaximizeBox
    End Enum
End Namespace

Namespace Guna.UI2.WinForms
    ''' <summary>The style values of one state of a control (checked, hover, disabled, ...).</summary>
    Public Class StateStyle
        Public Property BorderColor As Color
        Public Property CustomBorderColor As Color
        Public Property FillColor As Color
        Public Property ForeColor As Color
        Public Property PlaceholderForeColor As Color
        Public Property BorderRadius As Integer
        Public Property BorderThickness As Integer
        Public Property ImageSize As Size
    End Class

    Public Class ShadowDecoration
        Public Property CustomizableEdges As New CustomizableEdges
    End Class

    Public Class Guna2Button
        Inherits Button

        Private _checked As Boolean
        Private _fill As Color
        Private _image As Image
        Private _imageSize As New Size(20, 20)

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property BorderRadius As Integer
        Public Property ButtonMode As ButtonMode
        Public Property CheckedState As New StateStyle
        Public Property HoverState As New StateStyle
        Public Property DisabledState As New StateStyle
        Public Property CustomizableEdges As New CustomizableEdges
        Public Property ShadowDecoration As New ShadowDecoration

        Public Property FillColor As Color
            Get
                Return _fill
            End Get
            Set(value As Color)
                _fill = value
                BackColor = value
            End Set
        End Property

        ''' <summary>Filled with CheckedState.FillColor while checked; in RadioButton mode checking
        ''' one button unchecks its sibling radio buttons.</summary>
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If value = _checked Then Return
                _checked = value
                BackColor = If(value AndAlso Not CheckedState.FillColor.IsEmpty, CheckedState.FillColor, _fill)
                If value AndAlso ButtonMode = ButtonMode.RadioButton AndAlso Parent IsNot Nothing Then
                    For Each b In Parent.Controls.OfType(Of Guna2Button)().Where(Function(x) x IsNot Me AndAlso x.ButtonMode = ButtonMode.RadioButton)
                        b.Checked = False
                    Next
                End If
            End Set
        End Property

        ''' <summary>Drawn at ImageSize before the text.</summary>
        Public Shadows Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                ShowImage()
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                ShowImage()
            End Set
        End Property

        Private Sub ShowImage()
            MyBase.Image = If(_image Is Nothing, Nothing, New Bitmap(_image, _imageSize))
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            FlatAppearance.MouseOverBackColor = HoverState.FillColor
            MyBase.OnMouseEnter(e)
        End Sub

        ''' <summary>The new Checked state is set before the Click handlers run.</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            If ButtonMode = ButtonMode.ToggleButton Then
                Checked = Not Checked
            ElseIf ButtonMode = ButtonMode.RadioButton Then
                Checked = True
            End If
            MyBase.OnClick(e)
        End Sub
    End Class

    Public Class Guna2TextBox
        Inherits TextBox

        Public Property BorderRadius As Integer
        Public Property PlaceholderText As String = ""
        Public Property IconLeft As Image
        Public Property DisabledState As New StateStyle
        Public Property FocusedState As New StateStyle
        Public Property HoverState As New StateStyle

        Public Property DefaultText As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    ''' <summary>A check box (without a caption); Checked is toggled before Click and MouseClick run.</summary>
    Public Class Guna2CustomCheckBox
        Inherits CheckBox

        Public Property CheckedState As New StateStyle
        Public Property UncheckedState As New StateStyle

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(If(Parent Is Nothing, BackColor, Parent.BackColor))
            Dim box As New Rectangle(0, 0, Math.Min(Width, Height) - 1, Math.Min(Width, Height) - 1)
            ControlPaint.DrawCheckBox(e.Graphics, box, If(Checked, ButtonState.Checked, ButtonState.Normal))
        End Sub
    End Class

    ''' <summary>Draws its items itself (the designers set DrawMode.OwnerDrawFixed).</summary>
    Public Class Guna2ComboBox
        Inherits ComboBox

        Public Property FocusedColor As Color
        Public Property FocusedState As New StateStyle

        ''' <summary>A transparent colour (the surround of the rounded box) is not kept: a
        ''' ComboBox can't show one.</summary>
        Public Overrides Property BackColor As Color
            Get
                Return MyBase.BackColor
            End Get
            Set(value As Color)
                If value.A = 255 Then MyBase.BackColor = value
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class Guna2DataGridView
        Inherits DataGridView

        Public Property ThemeStyle As New GridThemeStyle

        ' Mono's Columns.Clear() drops the rows first and then leaves the old current cell, which
        ' is gone: leaving a cell that no longer exists does nothing.
        Protected Overrides Sub OnCellLeave(e As DataGridViewCellEventArgs)
            If e.RowIndex < Rows.Count AndAlso e.ColumnIndex < Columns.Count Then MyBase.OnCellLeave(e)
        End Sub

        ' Mono's Columns.Insert moves the cells on but leaves the current cell's address, so the next
        ' click on that address edits the moved cell (after a load, the hidden id): no cell stays current.
        Protected Overrides Sub OnColumnAdded(e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            If CurrentCell IsNot Nothing AndAlso CurrentCell.ColumnIndex <> CurrentCellAddress.X Then CurrentCell = Nothing
        End Sub

        ' Mono begins an EditOnEnter edit whenever a cell becomes current, also while a list loads with the
        ' focus elsewhere. As on Windows, a cell that becomes current begins an edit only in a focused grid.
        Private settingCurrentCell As Boolean

        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            settingCurrentCell = True
            Try
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                settingCurrentCell = False
            End Try
        End Function

        Public Overrides Function BeginEdit(selectAll As Boolean) As Boolean
            Return Not (settingCurrentCell AndAlso Not ContainsFocus) AndAlso MyBase.BeginEdit(selectAll)
        End Function

        ' As on Windows, a check box cell that the user ticks or unticks holds its column's TrueValue or
        ' FalseValue: Mono's edit commits a Boolean, replaced here while the cell is still in edit mode.
        Protected Overrides Sub OnCellValueChanged(e As DataGridViewCellEventArgs)
            Dim cell = If(e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0, TryCast(Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell), Nothing)
            Dim value = If(cell IsNot Nothing AndAlso cell.IsInEditMode AndAlso TypeOf cell.Value Is Boolean, If(CBool(cell.Value), cell.TrueValue, cell.FalseValue), Nothing)
            If value Is Nothing Then
                MyBase.OnCellValueChanged(e)
            Else
                cell.Value = value
            End If
        End Sub

        ' Mono reads a check box cell as ticked only when it holds a Boolean. As on Windows, its column's
        ' TrueValue or a non-zero number counts as ticked, and anything else as empty.
        Private Shared Function Ticked(cell As DataGridViewCheckBoxCell, value As Object) As Boolean
            Return Equals(value, cell.TrueValue) OrElse (TypeOf value Is Boolean OrElse TypeOf value Is Integer) AndAlso CBool(value)
        End Function

        ' So the edit starts from the cell's state, and a click on a ticked box unticks it.
        Protected Overrides Sub OnCellBeginEdit(e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            Dim cell = TryCast(Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell)
            If e.Cancel OrElse cell Is Nothing Then Return
            cell.EditingCellFormattedValue = Ticked(cell, cell.Value)
            cell.EditingCellValueChanged = True
        End Sub

        ' And it is drawn so: as edited while in the editor, else from its value.
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            Dim cell = If(e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0, TryCast(Rows(e.RowIndex).Cells(e.ColumnIndex), DataGridViewCheckBoxCell), Nothing)
            If e.Handled OrElse cell Is Nothing Then Return
            Dim v = If(cell.IsInEditMode AndAlso cell.EditingCellValueChanged, cell.EditingCellFormattedValue, e.Value)
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim box = New Point(e.CellBounds.X + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Y + (e.CellBounds.Height - 13) \ 2)
            CheckBoxRenderer.DrawCheckBox(e.Graphics, box, If(Ticked(cell, v), VisualStyles.CheckBoxState.CheckedNormal, VisualStyles.CheckBoxState.UncheckedNormal))
            e.Handled = True
        End Sub
    End Class

    Public Class GridThemeStyle
        Public Property BackColor As Color
        Public Property GridColor As Color
        Public Property [ReadOnly] As Boolean
        Public Property AlternatingRowsStyle As New GridPartStyle
        Public Property HeaderStyle As New GridHeaderStyle
        Public Property RowsStyle As New GridRowsStyle
    End Class

    Public Class GridPartStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property SelectionBackColor As Color
        Public Property SelectionForeColor As Color
    End Class

    Public Class GridHeaderStyle
        Inherits GridPartStyle
        Public Property Height As Integer
        Public Property BorderStyle As DataGridViewHeaderBorderStyle
        Public Property HeaightSizeMode As DataGridViewColumnHeadersHeightSizeMode
    End Class

    Public Class GridRowsStyle
        Inherits GridPartStyle
        Public Property Height As Integer
        Public Property BorderStyle As DataGridViewCellBorderStyle
    End Class

    Public Class Guna2DataGridViewStyler
        Inherits Component
    End Class

    Public Class Guna2Panel
        Inherits Panel

        Public Property CustomizableEdges As New CustomizableEdges
        Public Property ShadowDecoration As New ShadowDecoration
    End Class

    ''' <summary>A horizontal line across the middle of the control.</summary>
    Public Class Guna2Separator
        Inherits Control

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.DrawLine(Pens.Gray, 0, Height \ 2, Width, Height \ 2)
        End Sub
    End Class

    ''' <summary>A vertical line down the middle of the control.</summary>
    Public Class Guna2VSeparator
        Inherits Control

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.DrawLine(Pens.Gray, Width \ 2, 0, Width \ 2, Height)
        End Sub
    End Class

    ''' <summary>A window button: minimises, maximises / restores or (by default) closes its form.</summary>
    Public Class Guna2ControlBox
        Inherits Button

        Public Sub New()
            FlatStyle = FlatStyle.Flat
            FlatAppearance.BorderSize = 0
        End Sub

        Public Property ControlBoxType As ControlBoxType = ControlBoxType.CloseBox
        Private maximised As Boolean
        Public Property IconColor As Color = Color.Black
        Public Property CustomizableEdges As New CustomizableEdges
        Public Property ShadowDecoration As New ShadowDecoration

        Public Property FillColor As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        ' The state the form is created in, read before its window is mapped.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim f = FindForm()
            maximised = f IsNot Nothing AndAlso f.WindowState = FormWindowState.Maximized
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim f = FindForm()
            If f Is Nothing Then Return
            Select Case ControlBoxType
                Case ControlBoxType.MinimizeBox
                    f.WindowState = FormWindowState.Minimized
                Case ControlBoxType.MaximizeBox
                    ' Mono on 64-bit X11 reads a maximised window's state as Normal, and so never sends the
                    ' restore: the box keeps the state it set, and maps the window again to restore it.
                    If maximised OrElse f.WindowState = FormWindowState.Maximized Then
                        f.WindowState = FormWindowState.Normal
                        f.Hide()
                        f.Show()
                        maximised = False
                    Else
                        f.WindowState = FormWindowState.Maximized
                        maximised = True
                    End If
                Case Else
                    f.Close()
            End Select
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim s = Math.Min(Width, Height) \ 3, x = (Width - s) \ 2, y = (Height - s) \ 2
            Using p As New Pen(IconColor, 2)
                Select Case ControlBoxType
                    Case ControlBoxType.MinimizeBox
                        e.Graphics.DrawLine(p, x, y + s, x + s, y + s)
                    Case ControlBoxType.MaximizeBox
                        e.Graphics.DrawRectangle(p, x, y, s, s)
                    Case Else
                        e.Graphics.DrawLine(p, x, y, x + s, y + s)
                        e.Graphics.DrawLine(p, x, y + s, x + s, y)
                End Select
            End Using
        End Sub
    End Class

    Public Class Guna2ImageButton
        Inherits PictureBox

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public Property ImageOffset As Point
        Public Property ImageRotate As Single
        Public Property CheckedState As New StateStyle
        Public Property HoverState As New StateStyle
        Public Property PressedState As New StateStyle
        Public Property ShadowDecoration As New ShadowDecoration
    End Class

    ''' <summary>Shows its HTML text as plain text.</summary>
    Public Class Guna2HtmlLabel
        Inherits Label

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = HtmlText.ToPlainText(value)
            End Set
        End Property
    End Class

    ''' <summary>Shows its tips whether or not the form has a focused control (Mono's ToolTip
    ''' otherwise waits for one).</summary>
    Public Class Guna2HtmlToolTip
        Inherits ToolTip

        Public Sub New()
            ShowAlways = True
        End Sub

        Public Property AllowLinksHandling As Boolean
        Public Property MaximumSize As Size
        Public Property TitleFont As Font
    End Class

    ''' <summary>Rounds its form's corners in the original; here it only joins the container.</summary>
    Public Class Guna2Elipse
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class
End Namespace
