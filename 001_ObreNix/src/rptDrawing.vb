' Builds a fan drawing datasheet: the constructor keeps the fan, and before printing the title,
' model and disclaimer labels are filled and the fan's drawing is loaded as a metafile.
Option Infer On

Imports DevExpress.XtraPrinting
Imports Drabetec.Cheetah2
Imports Drabetec.Cheetah2.ObreNix

Public Class rptDrawing
    Private myFan As Drabetec.Cheetah2.ObreNix.ObreNixFan

    Public Sub New(ByVal Fan As Drabetec.Cheetah2.ObreNix.ObreNixFan)
        MyBase.New()
        Me.myFan = Fan
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub rptDrawing_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        Me.lblReportName.Text = clsLanguageEngine.Lang("Printouts.prtDrawingAndDimensionDatasheet", "")

        Me.lblFanModel.Text = Me.myFan.Description

        lblDrawingDisclaimer.Text = clsLanguageEngine.Lang("Printouts.prtDrawingDisclaimer", "")

        ProcessDrawing()
    End Sub

    Private Sub ProcessDrawing()
        Using daD As New dsObreNixTableAdapters.tDrawingsTableAdapter
            Using dtD As New dsObreNix.tDrawingsDataTable
                ' Direct drive maps to 1 and any other drive type to 5; this code, the fan ID and
                ' the discharge select the drawing rows.
                daD.FillByFanID(dtD, Me.myFan.FanId, _
                                If(Me.myFan.SelectionInformation.DriveType = Constants.DriveType.Direct, 1, 5), Me.myFan.Discharge)
                If dtD.Rows.Count > 0 Then
                    ' Only the first row's file is used; with no row or no file in the Drawings
                    ' folder, the image stays unchanged.
                    If IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "/Drawings/" & dtD.Item(0).fDrawing) Then
                        Me.imgDrawing.Image = New Imaging.Metafile(AppDomain.CurrentDomain.BaseDirectory & "/Drawings/" & dtD.Item(0).fDrawing)
                    End If
                End If
            End Using
        End Using
    End Sub

End Class
