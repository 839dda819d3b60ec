<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutUs
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.webAbout = New ObreNix.MyWebBrowser
        Me.SuspendLayout()
        '
        'webAbout
        '
        Me.webAbout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.webAbout.Location = New System.Drawing.Point(0, 0)
        Me.webAbout.MinimumSize = New System.Drawing.Size(20, 20)
        Me.webAbout.Name = "webAbout"
        Me.webAbout.Size = New System.Drawing.Size(1140, 596)
        Me.webAbout.TabIndex = 0
        '
        'frmAboutUs
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1140, 596)
        Me.Controls.Add(Me.webAbout)
        Me.Name = "frmAboutUs"
        Me.Text = "About Us"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents webAbout As ObreNix.MyWebBrowser
End Class
