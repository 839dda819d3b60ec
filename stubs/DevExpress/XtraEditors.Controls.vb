' Stand-in for the DevExpress WinForms suite (DevExpress.XtraEditors.Controls): editor enums,
' buttons, lookup columns and the item types of combo and list editors, for ObreNix.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Undo
        Redo
        Delete
        Minus
        Plus
        OK
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Combo
        DropDown
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum StyleIndeterminate
        Inactive
        Grayed
        Unchecked
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
    End Enum

    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
        StretchHorizontal
        StretchVertical
    End Enum

    ''' <summary>
    ''' A collection that tells its owner when it changes, so the editor showing it follows.
    ''' </summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)

        Friend Event Changed As EventHandler

        Public Sub AddRange(ByVal items As IEnumerable(Of T))
            For Each item As T In items
                MyBase.InsertItem(Count, item)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' A button of a button editor. The stand-in's combo editors show their own drop-down arrow.
    ''' </summary>
    Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis

        Public Sub New()
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits NotifyingCollection(Of EditorButton)
    End Class

    ''' <summary>
    ''' Items of a ComboBoxEdit (any objects; shown by their text).
    ''' </summary>
    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
    End Class

    ''' <summary>
    ''' A column of a LookUpEdit's drop-down list.
    ''' </summary>
    Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal fieldName As String)
            Me.FieldName = fieldName
            Me.Caption = fieldName
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub

        Public Sub New(ByVal fieldName As String, ByVal width As Integer, ByVal caption As String)
            Me.New(fieldName, caption)
            Me.Width = width
        End Sub
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits NotifyingCollection(Of LookUpColumnInfo)
    End Class

    ''' <summary>
    ''' An item of an ImageComboBoxEdit: text, value and the index of its image.
    ''' </summary>
    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1

        Public Sub New()
        End Sub

        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)
    End Class

    ''' <summary>
    ''' An item of a list box control: a value and the text shown for it.
    ''' </summary>
    Public Class ListBoxItem
        Public Property Value As Object
        Public Property Description As String

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        Public Overrides Function ToString() As String
            If Description IsNot Nothing Then Return Description
            Return If(Value Is Nothing, "", Value.ToString)
        End Function
    End Class

    ''' <summary>
    ''' An item of a CheckedListBoxControl. Changing CheckState updates the list at once.
    ''' </summary>
    Public Class CheckedListBoxItem
        Inherits ListBoxItem

        Private _CheckState As CheckState
        Friend Event CheckStateChanged As EventHandler

        Public Sub New(ByVal value As Object, ByVal description As String)
            MyBase.New(value)
            Me.Description = description
        End Sub

        Public Property CheckState As CheckState
            Get
                Return _CheckState
            End Get
            Set(ByVal value As CheckState)
                If _CheckState <> value Then
                    _CheckState = value
                    RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
                End If
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Items of a CheckedListBoxControl; Add(value, description) returns the new item's index.
    ''' </summary>
    Public Class CheckedListBoxItemCollection
        Inherits NotifyingCollection(Of CheckedListBoxItem)

        Public Overloads Function Add(ByVal value As Object, ByVal description As String) As Integer
            MyBase.Add(New CheckedListBoxItem(value, description))
            Return Count - 1
        End Function
    End Class

End Namespace
