Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresidentSearch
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
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.lblParty = New System.Windows.Forms.Label()
        Me.lblNum = New System.Windows.Forms.Label()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.lblTermStart = New System.Windows.Forms.Label()
        Me.lblTermEnd = New System.Windows.Forms.Label()
        Me.lblYearBorn = New System.Windows.Forms.Label()
        Me.lblYearDied = New System.Windows.Forms.Label()
        Me.lstPartyCombo = New System.Windows.Forms.ComboBox()
        Me.txtNum = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtTermStart = New System.Windows.Forms.TextBox()
        Me.txtTermEnd = New System.Windows.Forms.TextBox()
        Me.txtYearBorn = New System.Windows.Forms.TextBox()
        Me.txtYearDied = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.grpCriteriaSearch = New System.Windows.Forms.GroupBox()
        Me.tblSearchAnything = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAnyCriteria = New System.Windows.Forms.Button()
        Me.txtCriteria = New System.Windows.Forms.TextBox()
        Me.tblMain.SuspendLayout()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tblButtons.SuspendLayout()
        Me.grpCriteriaSearch.SuspendLayout()
        Me.tblSearchAnything.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.AutoSize = True
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.Controls.Add(Me.gList, 0, 1)
        Me.tblMain.Controls.Add(Me.tblButtons, 0, 0)
        Me.tblMain.Controls.Add(Me.grpCriteriaSearch, 1, 0)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 2
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.Size = New System.Drawing.Size(782, 582)
        Me.tblMain.TabIndex = 0
        '
        'gList
        '
        Me.gList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tblMain.SetColumnSpan(Me.gList, 2)
        Me.gList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gList.Location = New System.Drawing.Point(3, 329)
        Me.gList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gList.Name = "gList"
        Me.gList.RowTemplate.Height = 33
        Me.gList.Size = New System.Drawing.Size(796, 251)
        Me.gList.TabIndex = 0
        '
        'tblButtons
        '
        Me.tblButtons.AutoSize = True
        Me.tblButtons.ColumnCount = 4
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.99999!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblButtons.Controls.Add(Me.btnShowAll, 2, 8)
        Me.tblButtons.Controls.Add(Me.btnNew, 1, 8)
        Me.tblButtons.Controls.Add(Me.lblParty, 0, 0)
        Me.tblButtons.Controls.Add(Me.lblNum, 0, 1)
        Me.tblButtons.Controls.Add(Me.lblFirstName, 0, 2)
        Me.tblButtons.Controls.Add(Me.lblLastName, 0, 3)
        Me.tblButtons.Controls.Add(Me.lblTermStart, 0, 4)
        Me.tblButtons.Controls.Add(Me.lblTermEnd, 0, 5)
        Me.tblButtons.Controls.Add(Me.lblYearBorn, 0, 6)
        Me.tblButtons.Controls.Add(Me.lblYearDied, 0, 7)
        Me.tblButtons.Controls.Add(Me.lstPartyCombo, 1, 0)
        Me.tblButtons.Controls.Add(Me.txtNum, 1, 1)
        Me.tblButtons.Controls.Add(Me.txtFirstName, 1, 2)
        Me.tblButtons.Controls.Add(Me.txtLastName, 1, 3)
        Me.tblButtons.Controls.Add(Me.txtTermStart, 1, 4)
        Me.tblButtons.Controls.Add(Me.txtTermEnd, 1, 5)
        Me.tblButtons.Controls.Add(Me.txtYearBorn, 1, 6)
        Me.tblButtons.Controls.Add(Me.txtYearDied, 1, 7)
        Me.tblButtons.Controls.Add(Me.btnSearch, 0, 8)
        Me.tblButtons.Location = New System.Drawing.Point(3, 2)
        Me.tblButtons.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 9
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblButtons.Size = New System.Drawing.Size(508, 321)
        Me.tblButtons.TabIndex = 1
        '
        'btnShowAll
        '
        Me.btnShowAll.AutoSize = True
        Me.btnShowAll.Location = New System.Drawing.Point(336, 284)
        Me.btnShowAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(168, 35)
        Me.btnShowAll.TabIndex = 0
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.AutoSize = True
        Me.btnNew.Location = New System.Drawing.Point(169, 284)
        Me.btnNew.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(161, 35)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "New President"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'lblParty
        '
        Me.lblParty.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblParty.AutoSize = True
        Me.lblParty.Location = New System.Drawing.Point(2, 6)
        Me.lblParty.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblParty.Name = "lblParty"
        Me.lblParty.Size = New System.Drawing.Size(62, 25)
        Me.lblParty.TabIndex = 2
        Me.lblParty.Text = "Party"
        '
        'lblNum
        '
        Me.lblNum.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNum.AutoSize = True
        Me.lblNum.Location = New System.Drawing.Point(2, 42)
        Me.lblNum.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblNum.Name = "lblNum"
        Me.lblNum.Size = New System.Drawing.Size(87, 25)
        Me.lblNum.TabIndex = 3
        Me.lblNum.Text = "Number"
        '
        'lblFirstName
        '
        Me.lblFirstName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(2, 77)
        Me.lblFirstName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(116, 25)
        Me.lblFirstName.TabIndex = 4
        Me.lblFirstName.Text = "First Name"
        '
        'lblLastName
        '
        Me.lblLastName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(2, 112)
        Me.lblLastName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(115, 25)
        Me.lblLastName.TabIndex = 5
        Me.lblLastName.Text = "Last Name"
        '
        'lblTermStart
        '
        Me.lblTermStart.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTermStart.AutoSize = True
        Me.lblTermStart.Location = New System.Drawing.Point(2, 147)
        Me.lblTermStart.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTermStart.Name = "lblTermStart"
        Me.lblTermStart.Size = New System.Drawing.Size(112, 25)
        Me.lblTermStart.TabIndex = 6
        Me.lblTermStart.Text = "Term Start"
        '
        'lblTermEnd
        '
        Me.lblTermEnd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTermEnd.AutoSize = True
        Me.lblTermEnd.Location = New System.Drawing.Point(2, 182)
        Me.lblTermEnd.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTermEnd.Name = "lblTermEnd"
        Me.lblTermEnd.Size = New System.Drawing.Size(105, 25)
        Me.lblTermEnd.TabIndex = 7
        Me.lblTermEnd.Text = "Term End"
        '
        'lblYearBorn
        '
        Me.lblYearBorn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblYearBorn.AutoSize = True
        Me.lblYearBorn.Location = New System.Drawing.Point(2, 217)
        Me.lblYearBorn.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblYearBorn.Name = "lblYearBorn"
        Me.lblYearBorn.Size = New System.Drawing.Size(109, 25)
        Me.lblYearBorn.TabIndex = 8
        Me.lblYearBorn.Text = "Year Born"
        '
        'lblYearDied
        '
        Me.lblYearDied.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblYearDied.AutoSize = True
        Me.lblYearDied.Location = New System.Drawing.Point(2, 252)
        Me.lblYearDied.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblYearDied.Name = "lblYearDied"
        Me.lblYearDied.Size = New System.Drawing.Size(108, 25)
        Me.lblYearDied.TabIndex = 9
        Me.lblYearDied.Text = "Year Died"
        '
        'lstPartyCombo
        '
        Me.lstPartyCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPartyCombo.FormattingEnabled = True
        Me.lstPartyCombo.Location = New System.Drawing.Point(168, 2)
        Me.lstPartyCombo.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.lstPartyCombo.Name = "lstPartyCombo"
        Me.lstPartyCombo.Size = New System.Drawing.Size(163, 33)
        Me.lstPartyCombo.TabIndex = 10
        '
        'txtNum
        '
        Me.txtNum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNum.Location = New System.Drawing.Point(168, 39)
        Me.txtNum.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtNum.Name = "txtNum"
        Me.txtNum.Size = New System.Drawing.Size(163, 31)
        Me.txtNum.TabIndex = 11
        '
        'txtFirstName
        '
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.Location = New System.Drawing.Point(168, 74)
        Me.txtFirstName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(163, 31)
        Me.txtFirstName.TabIndex = 12
        '
        'txtLastName
        '
        Me.txtLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLastName.Location = New System.Drawing.Point(168, 109)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(163, 31)
        Me.txtLastName.TabIndex = 13
        '
        'txtTermStart
        '
        Me.txtTermStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTermStart.Location = New System.Drawing.Point(168, 144)
        Me.txtTermStart.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtTermStart.Name = "txtTermStart"
        Me.txtTermStart.Size = New System.Drawing.Size(163, 31)
        Me.txtTermStart.TabIndex = 14
        '
        'txtTermEnd
        '
        Me.txtTermEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTermEnd.Location = New System.Drawing.Point(168, 179)
        Me.txtTermEnd.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtTermEnd.Name = "txtTermEnd"
        Me.txtTermEnd.Size = New System.Drawing.Size(163, 31)
        Me.txtTermEnd.TabIndex = 15
        '
        'txtYearBorn
        '
        Me.txtYearBorn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYearBorn.Location = New System.Drawing.Point(168, 214)
        Me.txtYearBorn.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtYearBorn.Name = "txtYearBorn"
        Me.txtYearBorn.Size = New System.Drawing.Size(163, 31)
        Me.txtYearBorn.TabIndex = 16
        '
        'txtYearDied
        '
        Me.txtYearDied.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYearDied.Location = New System.Drawing.Point(168, 249)
        Me.txtYearDied.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtYearDied.Name = "txtYearDied"
        Me.txtYearDied.Size = New System.Drawing.Size(163, 31)
        Me.txtYearDied.TabIndex = 17
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.Location = New System.Drawing.Point(2, 284)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(152, 35)
        Me.btnSearch.TabIndex = 18
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'grpCriteriaSearch
        '
        Me.grpCriteriaSearch.Controls.Add(Me.tblSearchAnything)
        Me.grpCriteriaSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpCriteriaSearch.Location = New System.Drawing.Point(516, 2)
        Me.grpCriteriaSearch.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpCriteriaSearch.Name = "grpCriteriaSearch"
        Me.grpCriteriaSearch.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpCriteriaSearch.Size = New System.Drawing.Size(284, 323)
        Me.grpCriteriaSearch.TabIndex = 2
        Me.grpCriteriaSearch.TabStop = False
        Me.grpCriteriaSearch.Text = "Search For Any Value"
        '
        'tblSearchAnything
        '
        Me.tblSearchAnything.AutoSize = True
        Me.tblSearchAnything.ColumnCount = 2
        Me.tblSearchAnything.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnything.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnything.Controls.Add(Me.txtCriteria, 0, 0)
        Me.tblSearchAnything.Controls.Add(Me.btnAnyCriteria, 0, 1)
        Me.tblSearchAnything.Location = New System.Drawing.Point(4, 30)
        Me.tblSearchAnything.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tblSearchAnything.Name = "tblSearchAnything"
        Me.tblSearchAnything.RowCount = 2
        Me.tblSearchAnything.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnything.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblSearchAnything.Size = New System.Drawing.Size(290, 129)
        Me.tblSearchAnything.TabIndex = 0
        '
        'btnAnyCriteria
        '
        Me.btnAnyCriteria.AutoSize = True
        Me.btnAnyCriteria.Location = New System.Drawing.Point(2, 66)
        Me.btnAnyCriteria.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnAnyCriteria.Name = "btnAnyCriteria"
        Me.btnAnyCriteria.Size = New System.Drawing.Size(136, 57)
        Me.btnAnyCriteria.TabIndex = 1
        Me.btnAnyCriteria.Text = "Search"
        Me.btnAnyCriteria.UseVisualStyleBackColor = True
        '
        'txtCriteria
        '
        Me.txtCriteria.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCriteria.Location = New System.Drawing.Point(2, 16)
        Me.txtCriteria.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtCriteria.Name = "txtCriteria"
        Me.txtCriteria.Size = New System.Drawing.Size(141, 31)
        Me.txtCriteria.TabIndex = 2
        '
        'frmPresidentSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 582)
        Me.Controls.Add(Me.tblMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmPresidentSearch"
        Me.Text = "President Search"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tblButtons.ResumeLayout(False)
        Me.tblButtons.PerformLayout()
        Me.grpCriteriaSearch.ResumeLayout(False)
        Me.grpCriteriaSearch.PerformLayout()
        Me.tblSearchAnything.ResumeLayout(False)
        Me.tblSearchAnything.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents gList As DataGridView
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnShowAll As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents lblParty As Label
    Friend WithEvents lblNum As Label
    Friend WithEvents lblFirstName As Label
    Friend WithEvents lblLastName As Label
    Friend WithEvents lblTermStart As Label
    Friend WithEvents lblTermEnd As Label
    Friend WithEvents lblYearBorn As Label
    Friend WithEvents lblYearDied As Label
    Friend WithEvents lstPartyCombo As ComboBox
    Friend WithEvents txtNum As TextBox
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents txtTermStart As TextBox
    Friend WithEvents txtTermEnd As TextBox
    Friend WithEvents txtYearBorn As TextBox
    Friend WithEvents txtYearDied As TextBox
    Friend WithEvents btnSearch As Button
    Friend WithEvents grpCriteriaSearch As GroupBox
    Friend WithEvents tblSearchAnything As TableLayoutPanel
    Friend WithEvents btnAnyCriteria As Button
    Friend WithEvents txtCriteria As TextBox
End Class
End Namespace
