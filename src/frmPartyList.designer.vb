Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPartyList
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
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.gList = New System.Windows.Forms.DataGridView()
        Me.lblInstructions = New System.Windows.Forms.Label()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.Controls.Add(Me.gList, 0, 1)
        Me.tblMain.Controls.Add(Me.lblInstructions, 0, 0)
        Me.tblMain.Controls.Add(Me.btnNew, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.Size = New System.Drawing.Size(727, 603)
        Me.tblMain.TabIndex = 0
        '
        'gList
        '
        Me.gList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gList, 2)
        Me.gList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gList.Location = New System.Drawing.Point(3, 77)
        Me.gList.Name = "gList"
        Me.gList.RowTemplate.Height = 33
        Me.gList.Size = New System.Drawing.Size(721, 523)
        Me.gList.TabIndex = 0
        '
        'lblInstructions
        '
        Me.lblInstructions.AutoSize = True
        Me.lblInstructions.Location = New System.Drawing.Point(3, 0)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(539, 74)
        Me.lblInstructions.TabIndex = 1
        Me.lblInstructions.Text = "Double-Click the party you would like to edit"
        '
        'btnNew
        '
        Me.btnNew.AutoSize = True
        Me.btnNew.Location = New System.Drawing.Point(550, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(174, 68)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "New Party"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'frmPartyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 603)
        Me.Controls.Add(Me.tblMain)
        Me.Name = "frmPartyList"
        Me.Text = "Party List"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gList As DataGridView
    Friend WithEvents lblInstructions As Label
    Friend WithEvents btnNew As Button
End Class
End Namespace
