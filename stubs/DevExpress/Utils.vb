' Stand-in for the DevExpress WinForms suite (DevExpress.Utils): appearance objects and enums,
' format info, image collections and PointFloat, written over System.Drawing for ObreNix.
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum

    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        [Custom]
    End Enum

    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
        WindLogo
    End Enum

    ''' <summary>
    ''' Which appearance values are in use. Only designers set these.
    ''' </summary>
    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As HKeyPrefix
    End Class

    ''' <summary>
    ''' Colours and font of a control or of a part of one. Changed is raised when a colour or
    ''' the font is set, so the owning control can apply it.
    ''' </summary>
    Public Class AppearanceObject
        Private _BackColor As Color = Color.Empty
        Private _ForeColor As Color = Color.Empty
        Private _Font As Font

        Public Event Changed As EventHandler

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As LinearGradientMode

        Public Property BackColor As Color
            Get
                Return _BackColor
            End Get
            Set(ByVal value As Color)
                _BackColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _ForeColor
            End Get
            Set(ByVal value As Color)
                _ForeColor = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _Font
            End Get
            Set(ByVal value As Font)
                _Font = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Copies the colours and font that are set onto a control.
        ''' </summary>
        Friend Sub ApplyTo(ByVal target As Control)
            If Not _BackColor.IsEmpty Then
                Try
                    target.BackColor = _BackColor
                Catch ex As ArgumentException
                    ' Controls that refuse a transparent back colour keep their own.
                End Try
            End If
            If Not _ForeColor.IsEmpty Then target.ForeColor = _ForeColor
            If _Font IsNot Nothing Then target.Font = _Font
        End Sub
    End Class

    ''' <summary>
    ''' Display format of a value (DisplayFormat / EditFormat of editors and columns).
    ''' </summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""

        ''' <summary>
        ''' Formats a value with FormatString ("{0:n2}" or "n2" styles); other values as text.
        ''' </summary>
        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso FormatType <> FormatType.None Then
                If FormatString.Contains("{") Then Return String.Format(FormatString, value)
                If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(FormatString, Nothing)
            End If
            Return value.ToString
        End Function
    End Class

    ''' <summary>
    ''' A point with Single coordinates, used by report controls' locations.
    ''' </summary>
    <Serializable()>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single

        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub

        Public Function ToPointF() As PointF
            Return New PointF(X, Y)
        End Function
    End Structure

    ''' <summary>
    ''' Images stored with a form. The stand-in keeps the images themselves.
    ''' </summary>
    <Serializable()>
    Public Class ImageCollectionStreamer
        Public ReadOnly Property Images As New List(Of Image)
    End Class

    ''' <summary>
    ''' An indexed list of images (item images of image combos, column images).
    ''' </summary>
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Images As New List(Of Image)
        Public Property ImageSize As Size = New Size(16, 16)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub AddImage(ByVal image As Image)
            Images.Add(image)
        End Sub

        Public Property ImageStream As ImageCollectionStreamer
            Get
                Dim s As New ImageCollectionStreamer
                s.Images.AddRange(Images)
                Return s
            End Get
            Set(ByVal value As ImageCollectionStreamer)
                Images.Clear()
                If value IsNot Nothing Then Images.AddRange(value.Images)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Value comparison shared by the editors: equal objects, or equal numbers of any numeric
    ''' type (a Short key finds an Integer column value).
    ''' </summary>
    Friend Module ValueComparer
        Friend Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) Then Return b Is Nothing OrElse IsDBNull(b)
            If b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then
                Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            End If
            Return False
        End Function
    End Module

End Namespace
