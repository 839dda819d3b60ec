' Creates the selection report, with its layout set up by InitializeComponent.
Option Infer On
Public Class rptSelection

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
