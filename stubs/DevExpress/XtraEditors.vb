' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors): forms, message box and
' editors of ObreNix, each built over a System.Windows.Forms control that it hosts.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    ''' <summary>
    ''' A form with DevExpress appearance settings; colours and font set in Appearance are applied.
    ''' </summary>
    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Stored only: the form keeps the standard WinForms look rather than a skin.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        ''' <summary>
        ''' Shows the standard WinForms message box where the library shows its own skinned dialog.
        ''' The returned DialogResult means the same in both.
        ''' </summary>
        Public Shared Function Show(ByVal text As String) As DialogResult
            Return MessageBox.Show(text)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
        End Function
    End Class

#Region "Editors"

    ''' <summary>
    ''' An editor: a value (EditValue, with EditValueChanged when it changes), its settings
    ''' (Properties) and the hosted control that shows it. Key events of the hosted control are
    ''' raised by the editor itself.
    ''' </summary>
    <DefaultEvent("EditValueChanged")>
    Public MustInherit Class BaseEdit
        Inherits Control

        Private _EditValue As Object
        Private ReadOnly _Properties As RepositoryItem
        Protected ReadOnly Editor As Control

        Public Event EditValueChanged As EventHandler

        ''' <summary>
        ''' MenuManager, ToolTipIconType and AllowHtmlTextInToolTip are stored only; nothing in this
        ''' stub builds a menu or tooltip from them.
        ''' </summary>
        Public Property MenuManager As Object
        Public Property ToolTipIconType As ToolTipIconType
        Public Property AllowHtmlTextInToolTip As DefaultBoolean

        Protected Sub New(ByVal editor As Control, ByVal properties As RepositoryItem)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ' Tab keys reach the hosted control; the editor itself takes no tab stop.
            TabStop = False
            Me.Editor = editor
            _Properties = properties
            Controls.Add(editor)
            Size = New Size(100, 20)
            AddHandler editor.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler editor.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler editor.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler properties.Changed, Sub(s, e) OnPropertiesChanged()
            AddHandler properties.Appearance.Changed, Sub(s, e) properties.Appearance.ApplyTo(editor)
        End Sub

        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return _Properties
            End Get
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return _EditValue
            End Get
            Set(ByVal value As Object)
                If Object.Equals(_EditValue, value) Then Return
                _EditValue = value
                ShowEditValue()
                OnEditValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' The editor's text is the shown value; setting it sets EditValue.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return If(Editor Is Nothing, MyBase.Text, Editor.Text)
            End Get
            Set(ByVal value As String)
                If Editor Is Nothing Then MyBase.Text = value Else EditValue = value
            End Set
        End Property

        Protected Overridable Sub OnEditValueChanged(ByVal e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
        End Sub

        ''' <summary>
        ''' Shows EditValue in the hosted control.
        ''' </summary>
        Protected MustOverride Sub ShowEditValue()

        Protected Overridable Sub OnPropertiesChanged()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Editor.CanFocus Then Editor.Focus()
        End Sub

        ''' <summary>
        ''' The hosted control fills the editor (set here rather than docked: Mono shrinks a docked
        ''' multiline text box back to one line when its handle is made).
        ''' </summary>
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Editor.Bounds = ClientRectangle
        End Sub
    End Class

    Public Class TextEdit
        Inherits BaseEdit

        Public Sub New()
            Me.New(New TextBox, New RepositoryItemTextEdit)
        End Sub

        Protected Sub New(ByVal box As TextBox, ByVal properties As RepositoryItemTextEdit)
            MyBase.New(box, properties)
            AddHandler box.TextChanged, Sub(s, e) If box.Text <> Properties.DisplayFormat.GetDisplayText(EditValue) Then EditValue = box.Text
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Protected Overrides Sub ShowEditValue()
            ' Only DisplayFormat is applied. EditFormat and Mask are ignored, so the text shown
            ' while editing is the same formatted text and typing is unrestricted.
            Dim shown As String = Properties.DisplayFormat.GetDisplayText(EditValue)
            If Editor.Text <> shown Then Editor.Text = shown
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            CType(Editor, TextBox).ReadOnly = Properties.ReadOnly
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit

        Public Sub New()
            MyBase.New(New TextBox With {.Multiline = True, .AutoSize = False, .AcceptsReturn = True, .ScrollBars = ScrollBars.Vertical}, New RepositoryItemMemoEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A date editor; the date is kept and edited as text.
    ''' </summary>
    Public Class DateEdit
        Inherits TextEdit

        Public Sub New()
            ' No calendar drops down here, and VistaTimeProperties is never read.
            MyBase.New(New TextBox, New RepositoryItemDateEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Editors that pick one of a list of items, shown in a drop-down list drawn by the editor
    ''' (text, and an image where the items have one). EditValue is the picked item's value;
    ''' SelectedIndex is the index of the item whose value equals EditValue, or -1.
    ''' </summary>
    Public MustInherit Class PopupBaseEdit
        Inherits BaseEdit

        Private Syncing As Boolean

        Public Event SelectedIndexChanged As EventHandler

        Protected Sub New(ByVal properties As RepositoryItem)
            ' A standard ComboBox stands in for the library's popup window. EditorButton entries
            ' in Buttons add no buttons, and the drop-down holds one text line per item.
            MyBase.New(New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .DrawMode = DrawMode.OwnerDrawFixed, .IntegralHeight = False}, properties)
            AddHandler List.DrawItem, AddressOf List_DrawItem
            AddHandler List.SelectedIndexChanged, AddressOf List_SelectedIndexChanged
            AddHandler List.TextChanged, AddressOf List_TextChanged
            AddHandler List.DropDown, Sub(s, e) RefreshList()
        End Sub

        Protected ReadOnly Property List As ComboBox
            Get
                Return CType(Editor, ComboBox)
            End Get
        End Property

        Protected MustOverride ReadOnly Property ItemCount As Integer
        Protected MustOverride Function ItemValue(ByVal index As Integer) As Object
        Protected MustOverride Function ItemText(ByVal index As Integer) As String

        Protected Overridable Function ItemImage(ByVal index As Integer) As Image
            Return Nothing
        End Function

        ''' <summary>
        ''' The text shown in the edit box for the current value.
        ''' </summary>
        Protected Overridable Function DisplayText() As String
            Dim index As Integer = SelectedIndex
            If index >= 0 Then Return ItemText(index)
            If EditValue Is Nothing OrElse IsDBNull(EditValue) Then Return Properties.NullText
            Return EditValue.ToString
        End Function

        ''' <summary>
        ''' True where the user may type a value that is not an item.
        ''' </summary>
        Protected Overridable ReadOnly Property Editable As Boolean
            Get
                Return False
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                If EditValue Is Nothing Then Return -1
                For i As Integer = 0 To ItemCount - 1
                    If ValueComparer.SameValue(ItemValue(i), EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                EditValue = If(value >= 0 AndAlso value < ItemCount, ItemValue(value), Nothing)
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return MyBase.EditValue
            End Get
            Set(ByVal value As Object)
                Dim oldIndex As Integer = SelectedIndex
                MyBase.EditValue = value
                If SelectedIndex <> oldIndex Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return DisplayText()
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub ShowEditValue()
            If List.Items.Count <> ItemCount Then RefreshList()
            Syncing = True
            Dim index As Integer = SelectedIndex
            If List.SelectedIndex <> index Then List.SelectedIndex = index
            If Editable AndAlso index < 0 Then List.Text = DisplayText()
            Syncing = False
            List.Invalidate()
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            RefreshList()
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            SizeList()
        End Sub

        ''' <summary>
        ''' Item height (taller where the items have images and the editor is tall) and drop-down
        ''' width (wide enough for the longest item).
        ''' </summary>
        Private Sub SizeList()
            If List Is Nothing Then Return
            If List.DrawMode <> DrawMode.Normal Then List.ItemHeight = Math.Max(Font.Height + 2, If(ItemImage(0) Is Nothing, 0, Height - 6))
            Dim width As Integer = Math.Max(1, Width)
            For i As Integer = 0 To ItemCount - 1
                width = Math.Max(width, TextRenderer.MeasureText(ItemText(i), Font).Width + List.ItemHeight + 24)
            Next
            List.DropDownWidth = width
        End Sub

        ''' <summary>
        ''' Rebuilds the drop-down list from the items as they are now.
        ''' </summary>
        Protected Sub RefreshList()
            If List Is Nothing Then Return
            Syncing = True
            Dim editable As Boolean = Me.Editable
            List.DropDownStyle = If(editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            List.DrawMode = If(editable, DrawMode.Normal, DrawMode.OwnerDrawFixed)
            List.BeginUpdate()
            List.Items.Clear()
            For i As Integer = 0 To ItemCount - 1
                List.Items.Add(ItemText(i))
            Next
            SizeList()
            Dim index As Integer = SelectedIndex
            List.SelectedIndex = index
            If editable AndAlso index < 0 Then List.Text = DisplayText()
            List.EndUpdate()
            Syncing = False
        End Sub

        Private Sub List_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing Then Return
            If Properties.ReadOnly Then
                ShowEditValue()
            ElseIf List.SelectedIndex >= 0 AndAlso List.SelectedIndex < ItemCount Then
                EditValue = ItemValue(List.SelectedIndex)
            End If
        End Sub

        Private Sub List_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing OrElse Not Editable OrElse List.SelectedIndex >= 0 OrElse Properties.ReadOnly Then Return
            EditValue = List.Text
        End Sub

        Private Sub List_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            Dim editArea As Boolean = e.Index < 0 OrElse (e.State And DrawItemState.ComboBoxEdit) = DrawItemState.ComboBoxEdit
            Dim index As Integer = If(editArea, SelectedIndex, e.Index)
            Dim text As String = If(editArea, DisplayText(), ItemText(index))
            Dim bounds As Rectangle = e.Bounds
            Dim image As Image = If(index >= 0 AndAlso index < ItemCount, ItemImage(index), Nothing)
            If image IsNot Nothing Then
                Dim side As Integer = bounds.Height - 2
                Dim scale As Double = Math.Min(side / image.Width, side / image.Height)
                Dim w As Integer = CInt(image.Width * scale), h As Integer = CInt(image.Height * scale)
                e.Graphics.DrawImage(image, bounds.X + 1 + (side - w) \ 2, bounds.Y + 1 + (side - h) \ 2, w, h)
                bounds = New Rectangle(bounds.X + side + 4, bounds.Y, bounds.Width - side - 4, bounds.Height)
            End If
            TextRenderer.DrawText(e.Graphics, text, e.Font, bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            e.DrawFocusRectangle()
        End Sub
    End Class

    ''' <summary>
    ''' A combo of any items; EditValue is the picked item (or the typed text where typing is
    ''' allowed).
    ''' </summary>
    Public Class ComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New(New RepositoryItemComboBox)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Public ReadOnly Property SelectedItem As Object
            Get
                Dim index As Integer = SelectedIndex
                Return If(index >= 0, Properties.Items(index), Nothing)
            End Get
        End Property

        Protected Overrides ReadOnly Property Editable As Boolean
            Get
                Return Properties.TextEditStyle = TextEditStyles.Standard
            End Get
        End Property

        Protected Overrides ReadOnly Property ItemCount As Integer
            Get
                Return Properties.Items.Count
            End Get
        End Property

        Protected Overrides Function ItemValue(ByVal index As Integer) As Object
            Return Properties.Items(index)
        End Function

        Protected Overrides Function ItemText(ByVal index As Integer) As String
            Return If(Properties.Items(index), "").ToString
        End Function
    End Class

    ''' <summary>
    ''' A combo of ImageComboBoxItem: each shows its image (SmallImages, else LargeImages) and
    ''' description; EditValue is the picked item's Value.
    ''' </summary>
    Public Class ImageComboBoxEdit
        Inherits PopupBaseEdit

        Public Sub New()
            MyBase.New(New RepositoryItemImageComboBox)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return EditValue
            End Get
            Set(ByVal value As Object)
                EditValue = value
            End Set
        End Property

        Protected Overrides ReadOnly Property ItemCount As Integer
            Get
                Return Properties.Items.Count
            End Get
        End Property

        Protected Overrides Function ItemValue(ByVal index As Integer) As Object
            Return Properties.Items(index).Value
        End Function

        Protected Overrides Function ItemText(ByVal index As Integer) As String
            Return Properties.Items(index).Description
        End Function

        Protected Overrides Function ItemImage(ByVal index As Integer) As Image
            Dim images As ImageCollection = If(Properties.SmallImages, Properties.LargeImages)
            If images Is Nothing OrElse index < 0 OrElse index >= ItemCount Then Return Nothing
            Dim imageIndex As Integer = Properties.Items(index).ImageIndex
            Return If(imageIndex >= 0 AndAlso imageIndex < images.Images.Count, images.Images(imageIndex), Nothing)
        End Function
    End Class

    ''' <summary>
    ''' A combo over the rows of Properties.DataSource: the edit box shows the DisplayMember of
    ''' the row whose ValueMember equals EditValue; picking a row sets EditValue to its
    ''' ValueMember.
    ''' </summary>
    Public MustInherit Class LookUpEditBase
        Inherits PopupBaseEdit

        ''' <summary>
        ''' Columns, header and footer settings are never shown. Each row appears as one line of its
        ''' display text, unlike the library's multi-column lookup popup.
        ''' </summary>
        Protected Sub New(ByVal properties As RepositoryItemLookUpEditBase)
            MyBase.New(properties)
        End Sub

        Private ReadOnly Property LookUpProperties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Protected Overrides ReadOnly Property ItemCount As Integer
            Get
                Return LookUpProperties.GetRows.Count
            End Get
        End Property

        Protected Overrides Function ItemValue(ByVal index As Integer) As Object
            Return LookUpProperties.GetValue(LookUpProperties.GetRows()(index))
        End Function

        Protected Overrides Function ItemText(ByVal index As Integer) As String
            Return LookUpProperties.GetDisplayText(LookUpProperties.GetRows()(index))
        End Function

        Protected Overrides Function DisplayText() As String
            Dim index As Integer = SelectedIndex
            Return If(index >= 0, ItemText(index), LookUpProperties.NullText)
        End Function
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            MyBase.New(New RepositoryItemLookUpEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property
    End Class

    Public Class GridLookUpEdit
        Inherits LookUpEditBase

        Public Sub New()
            ' View is never read: rows appear in the same plain list as LookUpEdit, not in a grid
            ' as in the library's GridLookUpEdit.
            MyBase.New(New RepositoryItemGridLookUpEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemGridLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemGridLookUpEdit)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A check box; EditValue is the Boolean Checked, Text is the caption.
    ''' </summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Public Event CheckedChanged As EventHandler

        Public Sub New()
            MyBase.New(New CheckBox, New RepositoryItemCheckEdit)
            AddHandler Box.CheckedChanged, Sub(s, e) Checked = Box.Checked
            EditValue = False
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Private ReadOnly Property Box As CheckBox
            Get
                Return CType(Editor, CheckBox)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return EditValue IsNot Nothing AndAlso Not IsDBNull(EditValue) AndAlso CBool(EditValue)
            End Get
            Set(ByVal value As Boolean)
                EditValue = value
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(ByVal value As String)
                If Editor Is Nothing Then MyBase.Text = value Else Properties.Caption = value
            End Set
        End Property

        Protected Overrides Sub OnEditValueChanged(ByVal e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, e)
        End Sub

        Protected Overrides Sub ShowEditValue()
            If Box.Checked <> Checked Then Box.Checked = Checked
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            Box.Text = Properties.Caption
            Box.AutoCheck = Not Properties.ReadOnly
        End Sub
    End Class

    ''' <summary>
    ''' A picture box; EditValue (or Image) is the image shown.
    ''' </summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Public Sub New()
            ' ShowMenu and PictureAlignment are ignored. No context menu appears, and in Normal
            ' size mode the picture sits at the top left instead of being aligned by
            ' PictureAlignment.
            MyBase.New(New PictureBox With {.SizeMode = PictureBoxSizeMode.Normal}, New RepositoryItemPictureEdit)
        End Sub

        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return TryCast(EditValue, Image)
            End Get
            Set(ByVal value As Image)
                EditValue = value
            End Set
        End Property

        Protected Overrides Sub ShowEditValue()
            Dim bytes As Byte() = TryCast(EditValue, Byte())
            If bytes IsNot Nothing Then
                CType(Editor, PictureBox).Image = Drawing.Image.FromStream(New IO.MemoryStream(bytes))
            Else
                CType(Editor, PictureBox).Image = Image
            End If
        End Sub

        Protected Overrides Sub OnPropertiesChanged()
            Dim mode As PictureBoxSizeMode = PictureBoxSizeMode.Normal
            Select Case Properties.SizeMode
                ' Squeeze is shown as Zoom, so a picture smaller than the box is enlarged. The
                ' library's Squeeze leaves such a picture at its own size and only shrinks larger
                ' ones.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    mode = PictureBoxSizeMode.Zoom
                ' StretchHorizontal and StretchVertical both stretch the picture along both axes
                ' here, not along one.
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical
                    mode = PictureBoxSizeMode.StretchImage
            End Select
            CType(Editor, PictureBox).SizeMode = mode
        End Sub
    End Class

#End Region

#Region "Controls"

    Public Class LabelControl
        Inherits Label

        Private _AutoSizeMode As LabelAutoSizeMode
        Private _BorderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub New()
            AutoSize = True
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        ''' <summary>
        ''' Default and Horizontal size the label to its text; Vertical and None keep its width.
        ''' </summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _AutoSizeMode
            End Get
            Set(ByVal value As LabelAutoSizeMode)
                _AutoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _BorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                _BorderStyle = value
                ' Every style except NoBorder and Default draws the same single line, so Flat,
                ' Style3D and the rest look alike.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse value = BorderStyles.Default, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
    End Class

    Public Class SimpleButton
        Inherits Button

        ''' <summary>
        ''' Stored only: the button is a plain WinForms Button and takes no skin from it.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    ''' <summary>
    ''' A panel with DevExpress border styles and appearance.
    ''' </summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _BorderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _BorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                _BorderStyle = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Every style except NoBorder, Default included, draws the same one-pixel dark line;
            ' the different DevExpress styles are not drawn differently.
            If _BorderStyle <> BorderStyles.NoBorder Then
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A panel with a caption bar showing Text; child controls lie below the caption.
    ''' </summary>
    Public Class GroupControl
        Inherits PanelControl

        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Private BoldFont As Font

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            BoldFont = Nothing
            MyBase.OnFontChanged(e)
        End Sub

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return Font.Height + 8
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Dim r As Rectangle = MyBase.DisplayRectangle
                Return New Rectangle(r.X + 2, r.Y + CaptionHeight, Math.Max(0, r.Width - 4), Math.Max(0, r.Height - CaptionHeight - 2))
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim caption As New Rectangle(0, 0, Width, CaptionHeight)
            Dim back As Color = If(AppearanceCaption.BackColor.IsEmpty, SystemColors.ControlLight, AppearanceCaption.BackColor)
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, caption)
            End Using
            If BoldFont Is Nothing Then BoldFont = New Font(Font, FontStyle.Bold)
            Dim fore As Color = If(AppearanceCaption.ForeColor.IsEmpty, ForeColor, AppearanceCaption.ForeColor)
            TextRenderer.DrawText(e.Graphics, Text, If(AppearanceCaption.Font, BoldFont), New Rectangle(6, 0, Width - 8, CaptionHeight), If(Enabled, fore, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub
    End Class

    ''' <summary>
    ''' Holds controls shown in a drop-down; hidden on its form.
    ''' </summary>
    Public Class PopupContainerControl
        Inherits PanelControl

        Public Sub New()
            Visible = False
        End Sub
    End Class

    ''' <summary>
    ''' A list of items with check boxes. An item's CheckState and the box shown follow each other.
    ''' </summary>
    Public Class CheckedListBoxControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly List As New CheckedListBox With {.IntegralHeight = False}
        Private _BorderStyle As BorderStyles
        Private Syncing As Boolean

        Public ReadOnly Property Items As New CheckedListBoxItemCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
            TabStop = False
            Controls.Add(List)
            AddHandler Items.Changed, AddressOf RefreshList
            AddHandler List.ItemCheck, Sub(s, e) If Not Syncing Then Items(e.Index).CheckState = e.NewValue
        End Sub

        Public Property BorderStyle As BorderStyles
            Get
                Return _BorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                _BorderStyle = value
                List.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.Fixed3D)
            End Set
        End Property

        Public Property CheckOnClick As Boolean
            Get
                Return List.CheckOnClick
            End Get
            Set(ByVal value As Boolean)
                List.CheckOnClick = value
            End Set
        End Property

        Public Property HorizontalScrollbar As Boolean
            Get
                Return List.HorizontalScrollbar
            End Get
            Set(ByVal value As Boolean)
                List.HorizontalScrollbar = value
            End Set
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public ReadOnly Property CheckedItems As List(Of CheckedListBoxItem)
            Get
                Return Items.Where(Function(i) i.CheckState = CheckState.Checked).ToList
            End Get
        End Property

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            List.Bounds = ClientRectangle
        End Sub

        Public Sub SetItemChecked(ByVal index As Integer, ByVal value As Boolean)
            Items(index).CheckState = If(value, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Private Sub RefreshList(ByVal sender As Object, ByVal e As EventArgs)
            Syncing = True
            List.BeginUpdate()
            List.Items.Clear()
            For Each item As CheckedListBoxItem In Items
                RemoveHandler item.CheckStateChanged, AddressOf Item_CheckStateChanged
                AddHandler item.CheckStateChanged, AddressOf Item_CheckStateChanged
                List.Items.Add(item, item.CheckState)
            Next
            List.EndUpdate()
            Syncing = False
        End Sub

        Private Sub Item_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim index As Integer = Items.IndexOf(CType(sender, CheckedListBoxItem))
            If Syncing OrElse index < 0 OrElse index >= List.Items.Count Then Return
            Syncing = True
            List.SetItemCheckState(index, CType(sender, CheckedListBoxItem).CheckState)
            Syncing = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

#End Region

End Namespace
