Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPresidentEdit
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
        Me.lblPartyCaption = New System.Windows.Forms.Label()
        Me.lstParty = New System.Windows.Forms.ComboBox()
        Me.lblNumberCaption = New System.Windows.Forms.Label()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.lblFirstNameCaption = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.lblLastNameCaption = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblYearBornCaption = New System.Windows.Forms.Label()
        Me.txtYearBorn = New System.Windows.Forms.TextBox()
        Me.lblYearDiedCaption = New System.Windows.Forms.Label()
        Me.txtYearDied = New System.Windows.Forms.TextBox()
        Me.lblTermStartCaption = New System.Windows.Forms.Label()
        Me.txtTermStart = New System.Windows.Forms.TextBox()
        Me.lblTermEndCaption = New System.Windows.Forms.Label()
        Me.txtTermEnd = New System.Windows.Forms.TextBox()
        Me.tblButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.tblMain.SuspendLayout()
        Me.tblButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 2
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Controls.Add(Me.lblPartyCaption, 0, 0)
        Me.tblMain.Controls.Add(Me.lstParty, 1, 0)
        Me.tblMain.Controls.Add(Me.lblNumberCaption, 0, 1)
        Me.tblMain.Controls.Add(Me.txtNumber, 1, 1)
        Me.tblMain.Controls.Add(Me.lblFirstNameCaption, 0, 2)
        Me.tblMain.Controls.Add(Me.txtFirstName, 1, 2)
        Me.tblMain.Controls.Add(Me.lblLastNameCaption, 0, 3)
        Me.tblMain.Controls.Add(Me.txtLastName, 1, 3)
        Me.tblMain.Controls.Add(Me.lblYearBornCaption, 0, 4)
        Me.tblMain.Controls.Add(Me.txtYearBorn, 1, 4)
        Me.tblMain.Controls.Add(Me.lblYearDiedCaption, 0, 5)
        Me.tblMain.Controls.Add(Me.txtYearDied, 1, 5)
        Me.tblMain.Controls.Add(Me.lblTermStartCaption, 0, 6)
        Me.tblMain.Controls.Add(Me.txtTermStart, 1, 6)
        Me.tblMain.Controls.Add(Me.lblTermEndCaption, 0, 7)
        Me.tblMain.Controls.Add(Me.txtTermEnd, 1, 7)
        Me.tblMain.Controls.Add(Me.tblButtons, 1, 8)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 9
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(786, 460)
        Me.tblMain.TabIndex = 0
        '
        'lblPartyCaption
        '
        Me.lblPartyCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPartyCaption.AutoSize = True
        Me.lblPartyCaption.Location = New System.Drawing.Point(3, 6)
        Me.lblPartyCaption.Name = "lblPartyCaption"
        Me.lblPartyCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblPartyCaption.TabIndex = 0
        Me.lblPartyCaption.Text = "Party"
        '
        'lstParty
        '
        Me.lstParty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstParty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstParty.FormattingEnabled = True
        Me.lstParty.Location = New System.Drawing.Point(159, 3)
        Me.lstParty.Name = "lstParty"
        Me.lstParty.Size = New System.Drawing.Size(624, 38)
        Me.lstParty.TabIndex = 1
        '
        'lblNumberCaption
        '
        Me.lblNumberCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNumberCaption.AutoSize = True
        Me.lblNumberCaption.Location = New System.Drawing.Point(3, 50)
        Me.lblNumberCaption.Name = "lblNumberCaption"
        Me.lblNumberCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblNumberCaption.TabIndex = 2
        Me.lblNumberCaption.Text = "Number"
        '
        'txtNumber
        '
        Me.txtNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumber.Location = New System.Drawing.Point(159, 47)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(624, 38)
        Me.txtNumber.TabIndex = 3
        '
        'lblFirstNameCaption
        '
        Me.lblFirstNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFirstNameCaption.AutoSize = True
        Me.lblFirstNameCaption.Location = New System.Drawing.Point(3, 94)
        Me.lblFirstNameCaption.Name = "lblFirstNameCaption"
        Me.lblFirstNameCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblFirstNameCaption.TabIndex = 4
        Me.lblFirstNameCaption.Text = "First Name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFirstName.Location = New System.Drawing.Point(159, 91)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(624, 38)
        Me.txtFirstName.TabIndex = 5
        '
        'lblLastNameCaption
        '
        Me.lblLastNameCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLastNameCaption.AutoSize = True
        Me.lblLastNameCaption.Location = New System.Drawing.Point(3, 138)
        Me.lblLastNameCaption.Name = "lblLastNameCaption"
        Me.lblLastNameCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblLastNameCaption.TabIndex = 6
        Me.lblLastNameCaption.Text = "Last Name"
        '
        'txtLastName
        '
        Me.txtLastName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLastName.Location = New System.Drawing.Point(159, 135)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(624, 38)
        Me.txtLastName.TabIndex = 7
        '
        'lblYearBornCaption
        '
        Me.lblYearBornCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblYearBornCaption.AutoSize = True
        Me.lblYearBornCaption.Location = New System.Drawing.Point(3, 182)
        Me.lblYearBornCaption.Name = "lblYearBornCaption"
        Me.lblYearBornCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblYearBornCaption.TabIndex = 8
        Me.lblYearBornCaption.Text = "Year Born"
        '
        'txtYearBorn
        '
        Me.txtYearBorn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYearBorn.Location = New System.Drawing.Point(159, 179)
        Me.txtYearBorn.Name = "txtYearBorn"
        Me.txtYearBorn.Size = New System.Drawing.Size(624, 38)
        Me.txtYearBorn.TabIndex = 9
        '
        'lblYearDiedCaption
        '
        Me.lblYearDiedCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblYearDiedCaption.AutoSize = True
        Me.lblYearDiedCaption.Location = New System.Drawing.Point(3, 226)
        Me.lblYearDiedCaption.Name = "lblYearDiedCaption"
        Me.lblYearDiedCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblYearDiedCaption.TabIndex = 10
        Me.lblYearDiedCaption.Text = "Year Died"
        '
        'txtYearDied
        '
        Me.txtYearDied.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYearDied.Location = New System.Drawing.Point(159, 223)
        Me.txtYearDied.Name = "txtYearDied"
        Me.txtYearDied.Size = New System.Drawing.Size(624, 38)
        Me.txtYearDied.TabIndex = 11
        '
        'lblTermStartCaption
        '
        Me.lblTermStartCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTermStartCaption.AutoSize = True
        Me.lblTermStartCaption.Location = New System.Drawing.Point(3, 270)
        Me.lblTermStartCaption.Name = "lblTermStartCaption"
        Me.lblTermStartCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblTermStartCaption.TabIndex = 12
        Me.lblTermStartCaption.Text = "Term Start"
        '
        'txtTermStart
        '
        Me.txtTermStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTermStart.Location = New System.Drawing.Point(159, 267)
        Me.txtTermStart.Name = "txtTermStart"
        Me.txtTermStart.Size = New System.Drawing.Size(624, 38)
        Me.txtTermStart.TabIndex = 13
        '
        'lblTermEndCaption
        '
        Me.lblTermEndCaption.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTermEndCaption.AutoSize = True
        Me.lblTermEndCaption.Location = New System.Drawing.Point(3, 314)
        Me.lblTermEndCaption.Name = "lblTermEndCaption"
        Me.lblTermEndCaption.Size = New System.Drawing.Size(150, 31)
        Me.lblTermEndCaption.TabIndex = 14
        Me.lblTermEndCaption.Text = "Term End"
        '
        'txtTermEnd
        '
        Me.txtTermEnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTermEnd.Location = New System.Drawing.Point(159, 311)
        Me.txtTermEnd.Name = "txtTermEnd"
        Me.txtTermEnd.Size = New System.Drawing.Size(624, 38)
        Me.txtTermEnd.TabIndex = 15
        '
        'tblButtons
        '
        Me.tblButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblButtons.AutoSize = True
        Me.tblButtons.ColumnCount = 2
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Controls.Add(Me.btnSave, 0, 0)
        Me.tblButtons.Controls.Add(Me.btnDelete, 1, 0)
        Me.tblButtons.Location = New System.Drawing.Point(565, 355)
        Me.tblButtons.Name = "tblButtons"
        Me.tblButtons.RowCount = 1
        Me.tblButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tblButtons.Size = New System.Drawing.Size(218, 50)
        Me.tblButtons.TabIndex = 16
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 44)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AutoSize = True
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Location = New System.Drawing.Point(112, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 44)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmPresidentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(16.0!, 31.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 460)
        Me.Controls.Add(Me.tblMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPresidentEdit"
        Me.Text = "President Edit"
        Me.tblMain.ResumeLayout(False)
        Me.tblMain.PerformLayout()
        Me.tblButtons.ResumeLayout(False)
        Me.tblButtons.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblMain As TableLayoutPanel
    Friend WithEvents lblPartyCaption As Label
    Friend WithEvents lstParty As ComboBox
    Friend WithEvents lblNumberCaption As Label
    Friend WithEvents txtNumber As TextBox
    Friend WithEvents lblFirstNameCaption As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents lblLastNameCaption As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents lblYearBornCaption As Label
    Friend WithEvents txtYearBorn As TextBox
    Friend WithEvents lblYearDiedCaption As Label
    Friend WithEvents txtYearDied As TextBox
    Friend WithEvents lblTermStartCaption As Label
    Friend WithEvents txtTermStart As TextBox
    Friend WithEvents lblTermEndCaption As Label
    Friend WithEvents txtTermEnd As TextBox
    Friend WithEvents tblButtons As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
End Class
End Namespace
