Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.rvMain = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCaption = New System.Windows.Forms.Label()
        Me.lstReport = New System.Windows.Forms.ComboBox()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'rvMain
        '
        Me.tblMain.SetColumnSpan(Me.rvMain, 3)
        Me.rvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rvMain.Location = New System.Drawing.Point(3, 48)
        Me.rvMain.Name = "rvMain"
        Me.rvMain.ServerReport.BearerToken = Nothing
        Me.rvMain.Size = New System.Drawing.Size(1296, 1032)
        Me.rvMain.TabIndex = 0
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 3
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.Controls.Add(Me.rvMain, 0, 1)
        Me.tblMain.Controls.Add(Me.lblCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.lstReport, 1, 0)
        Me.tblMain.Controls.Add(Me.btnRun, 2, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.Size = New System.Drawing.Size(1302, 1077)
        Me.tblMain.TabIndex = 1
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Location = New System.Drawing.Point(3, 0)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(156, 25)
        Me.lblCaption.TabIndex = 1
        Me.lblCaption.Text = "Choose Report"
        '
        'lstReport
        '
        Me.lstReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReport.FormattingEnabled = True
        Me.lstReport.Items.AddRange(New Object() {"President List by Party", "Number of President per party"})
        Me.lstReport.Location = New System.Drawing.Point(165, 3)
        Me.lstReport.Name = "lstReport"
        Me.lstReport.Size = New System.Drawing.Size(293, 39)
        Me.lstReport.TabIndex = 2
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(464, 3)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(186, 33)
        Me.btnRun.TabIndex = 3
        Me.btnRun.Text = "Run Report"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'frmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1302, 1077)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmReport"
        Me.Text = "frmReport"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rvMain As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents lstReport As System.Windows.Forms.ComboBox
    Friend WithEvents btnRun As System.Windows.Forms.Button
End Class
End Namespace
