' Stand-in for the DevExpress WinForms suite (DevExpress.LookAndFeel, DevExpress.Skins,
' DevExpress.UserSkins). Skins are not drawn: the settings and registration calls are accepted.

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    ''' <summary>
    ''' Skin settings of a control; accepted, the stand-in draws with the system colours.
    ''' </summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Skins
    Public NotInheritable Class SkinManager
        Private Sub New()
        End Sub

        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public NotInheritable Class OfficeSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
        End Sub
    End Class

    Public NotInheritable Class BonusSkins
        Private Sub New()
        End Sub

        Public Shared Sub Register()
        End Sub
    End Class
End Namespace
