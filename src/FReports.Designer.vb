<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FReports
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FReports))
    Me.Label1 = New System.Windows.Forms.Label()
    Me.cmbReports = New System.Windows.Forms.ComboBox()
    Me.repView = New Microsoft.Reporting.WinForms.ReportViewer()
    Me.cmdShow = New System.Windows.Forms.Button()
    Me.panHTrim_Filter = New System.Windows.Forms.Panel()
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(12, 16)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(97, 13)
    Me.Label1.TabIndex = 7
    Me.Label1.Text = "Bericht auswählen:"
    '
    'cmbReports
    '
    Me.cmbReports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbReports.FormattingEnabled = True
    Me.cmbReports.Location = New System.Drawing.Point(115, 13)
    Me.cmbReports.Name = "cmbReports"
    Me.cmbReports.Size = New System.Drawing.Size(302, 21)
    Me.cmbReports.TabIndex = 5
    '
    'repView
    '
    Me.repView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.repView.BorderStyle = System.Windows.Forms.BorderStyle.None
    Me.repView.Location = New System.Drawing.Point(0, 49)
    Me.repView.Name = "repView"
    Me.repView.Size = New System.Drawing.Size(520, 369)
    Me.repView.TabIndex = 4
    '
    'cmdShow
    '
    Me.cmdShow.Location = New System.Drawing.Point(423, 13)
    Me.cmdShow.Name = "cmdShow"
    Me.cmdShow.Size = New System.Drawing.Size(83, 21)
    Me.cmdShow.TabIndex = 6
    Me.cmdShow.Text = "Anzeigen"
    Me.cmdShow.UseVisualStyleBackColor = True
    '
    'panHTrim_Filter
    '
    Me.panHTrim_Filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.panHTrim_Filter.BackColor = Global.ISH.ISH_Theming.Theming.CurrentTheme.AccentColor
    Me.panHTrim_Filter.Location = New System.Drawing.Point(3, 40)
    Me.panHTrim_Filter.Name = "panHTrim_Filter"
    Me.panHTrim_Filter.Size = New System.Drawing.Size(514, 3)
    Me.panHTrim_Filter.TabIndex = 49
    '
    'FReports
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(520, 418)
    Me.Controls.Add(Me.panHTrim_Filter)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmbReports)
    Me.Controls.Add(Me.repView)
    Me.Controls.Add(Me.cmdShow)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MinimumSize = New System.Drawing.Size(519, 374)
    Me.Name = "FReports"
    Me.Text = "Berichte"
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbReports As System.Windows.Forms.ComboBox
    Friend WithEvents repView As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents panHTrim_Filter As System.Windows.Forms.Panel
End Class
