' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Repository and .Mask): the
' settings objects ("Properties") of the editors, also used as column editors of grids and trees.
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Mask
    ''' <summary>
    ''' Only the mask text is kept. No editor in this stub reads it, so typing is never restricted,
    ''' whereas the library limits input to the mask.
    ''' </summary>
    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum ExportMode
        [Default]
        Value
        DisplayText
    End Enum

    ''' <summary>
    ''' Settings of an editor. Changed tells the editor that owns it to show a new setting.
    ''' </summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Private _ReadOnly As Boolean
        Friend Event Changed As EventHandler

        Public Property Name As String = ""
        ''' <summary>
        ''' Setting NullText or any other plain property here raises no Changed, so an editor
        ''' already on screen is not redrawn with the new value. In the library, changing any
        ''' setting updates the editors that use the item.
        ''' </summary>
        Public Property NullText As String = ""
        Public Property AllowFocused As Boolean = True
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property AccessibleRole As AccessibleRole
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property ExportMode As ExportMode
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        ''' <summary>
        ''' Stored only: no editor in this stub takes a skin or style from it.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Property [ReadOnly] As Boolean
            Get
                Return _ReadOnly
            End Get
            Set(ByVal value As Boolean)
                _ReadOnly = value
                OnChanged()
            End Set
        End Property

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Empty here, so Changed still fires for every setting made during initialization. The
        ''' library holds those updates back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Mask.MaskProperties
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _TextEditStyle As TextEditStyles
        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _TextEditStyle
            End Get
            Set(ByVal value As TextEditStyles)
                _TextEditStyle = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Public Property IsFloatValue As Boolean = True
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property VistaTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property Items As New ComboBoxItemCollection

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemButtonEdit

        Private _SmallImages As ImageCollection
        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property LargeImages As ImageCollection

        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnChanged()
        End Sub

        ''' <summary>
        ''' Images drawn beside the items, by each item's ImageIndex.
        ''' </summary>
        Public Property SmallImages As ImageCollection
            Get
                Return _SmallImages
            End Get
            Set(ByVal value As ImageCollection)
                _SmallImages = value
                OnChanged()
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Data settings shared by lookup editors: the rows of DataSource, the field shown and the
    ''' field that is the editor's value.
    ''' </summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemButtonEdit

        Private _DataSource As Object
        Private _DisplayMember As String = ""
        Private _ValueMember As String = ""

        ''' <summary>
        ''' ShowHeader, ShowFooter, PopupWidth and PopupFormMinSize are stored only. The drop-down
        ''' in this stub is a plain one-line-per-row list, not the library's sizable popup with a
        ''' header and footer.
        ''' </summary>
        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property PopupWidth As Integer
        Public Property PopupFormMinSize As Size

        Public Property DataSource As Object
            Get
                Return _DataSource
            End Get
            Set(ByVal value As Object)
                _DataSource = value
                OnChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _DisplayMember
            End Get
            Set(ByVal value As String)
                _DisplayMember = If(value, "")
                OnChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _ValueMember
            End Get
            Set(ByVal value As String)
                _ValueMember = If(value, "")
                OnChanged()
            End Set
        End Property

        ''' <summary>
        ''' The rows of the data source as they are now (a table's default view, or a list).
        ''' </summary>
        Friend Function GetRows() As IList
            If TypeOf _DataSource Is DataTable Then Return CType(_DataSource, DataTable).DefaultView
            If TypeOf _DataSource Is IListSource Then Return CType(_DataSource, IListSource).GetList
            If TypeOf _DataSource Is IList Then Return CType(_DataSource, IList)
            Return New Object() {}
        End Function

        ''' <summary>
        ''' A field of a row: a column of a data row, a property of an object, or the row itself
        ''' when no field is named.
        ''' </summary>
        Friend Shared Function GetField(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing Then Return Nothing
            If field = "" Then Return row
            If TypeOf row Is DataRowView Then
                Dim drv As DataRowView = CType(row, DataRowView)
                If drv.Row.RowState = DataRowState.Detached OrElse Not drv.DataView.Table.Columns.Contains(field) Then Return Nothing
                Return drv(field)
            End If
            If TypeOf row Is DataRow Then Return CType(row, DataRow)(field)
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(pd Is Nothing, Nothing, pd.GetValue(row))
        End Function

        Friend Function GetValue(ByVal row As Object) As Object
            Return GetField(row, _ValueMember)
        End Function

        Friend Function GetDisplayText(ByVal row As Object) As String
            Dim v As Object = GetField(row, If(_DisplayMember <> "", _DisplayMember, _ValueMember))
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString)
        End Function

        ''' <summary>
        ''' Index of the row whose value member equals the value, or -1.
        ''' </summary>
        Friend Function FindRowIndex(ByVal value As Object) As Integer
            If value Is Nothing Then Return -1
            Dim rows As IList = GetRows()
            For i As Integer = 0 To rows.Count - 1
                If ValueComparer.SameValue(GetValue(rows(i)), value) Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
    End Class

    Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Public Property View As Global.DevExpress.XtraGrid.Views.Grid.GridView
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _Caption As String = ""
        Public Property CheckStyle As CheckStyles
        Public Property NullStyle As StyleIndeterminate

        Public Property Caption As String
            Get
                Return _Caption
            End Get
            Set(ByVal value As String)
                _Caption = If(value, "")
                OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private _SizeMode As PictureSizeMode
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property ShowMenu As Boolean = True
        Public Property UseParentBackground As Boolean

        Public Property SizeMode As PictureSizeMode
            Get
                Return _SizeMode
            End Get
            Set(ByVal value As PictureSizeMode)
                _SizeMode = value
                OnChanged()
            End Set
        End Property
    End Class

End Namespace
