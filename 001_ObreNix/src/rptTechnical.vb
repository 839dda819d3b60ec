' Declares the designer-created table cells and labels of a portrait report built on
' rptCommonPortrait, keeps a private ObreNixFan reference, and frees the designer component
' container on teardown. The controls are Friend WithEvents fields, so code in the same assembly
' can reach them and Handles clauses can bind to their events; Dispose releases the container
' before handing off to the base report.
Imports System.Drawing.Printing
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports Drabetec.Cheetah2.ObreNix
Imports Drabetec.Cheetah2

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTechnical
    Inherits ObreNix.rptCommonPortrait

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Handles clause on any of these fields attach an event handler to that
    ''' control.
    ''' </summary>
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblSoundNote As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInletPressureValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInletPressureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDisclaimer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPoleValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPoleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTipSpeedValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTipSpeedLabel As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Holds one fan per report instance; it starts as Nothing.
    ''' </summary>
    Private myFan As ObreNixFan

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes True; components can be Nothing if the designer
        ' never created the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs last so the inherited report frees its own resources after this class's container.
        MyBase.Dispose(disposing)
    End Sub

End Class
