Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuParty = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPartyList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPartyCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPresident = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPresidentSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPresidentCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatesSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStatesCreateNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsMain = New System.Windows.Forms.ToolStrip()
        Me.btnPartyList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPresidentSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnStatesSearch = New System.Windows.Forms.ToolStripButton()
        Me.mnuReports = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain.SuspendLayout()
        Me.tsMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuParty, Me.mnuPresident, Me.mnuStates, Me.mnuReports})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(834, 53)
        Me.mnuMain.TabIndex = 3
        '
        'mnuParty
        '
        Me.mnuParty.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPartyList, Me.mnuPartyCreateNew})
        Me.mnuParty.Name = "mnuParty"
        Me.mnuParty.Size = New System.Drawing.Size(102, 49)
        Me.mnuParty.Text = "Party"
        '
        'mnuPartyList
        '
        Me.mnuPartyList.Name = "mnuPartyList"
        Me.mnuPartyList.Size = New System.Drawing.Size(289, 50)
        Me.mnuPartyList.Text = "List"
        '
        'mnuPartyCreateNew
        '
        Me.mnuPartyCreateNew.Name = "mnuPartyCreateNew"
        Me.mnuPartyCreateNew.Size = New System.Drawing.Size(289, 50)
        Me.mnuPartyCreateNew.Text = "Create New"
        '
        'mnuPresident
        '
        Me.mnuPresident.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPresidentSearch, Me.mnuPresidentCreateNew})
        Me.mnuPresident.Name = "mnuPresident"
        Me.mnuPresident.Size = New System.Drawing.Size(165, 49)
        Me.mnuPresident.Text = "President"
        '
        'mnuPresidentSearch
        '
        Me.mnuPresidentSearch.Name = "mnuPresidentSearch"
        Me.mnuPresidentSearch.Size = New System.Drawing.Size(289, 50)
        Me.mnuPresidentSearch.Text = "Search"
        '
        'mnuPresidentCreateNew
        '
        Me.mnuPresidentCreateNew.Name = "mnuPresidentCreateNew"
        Me.mnuPresidentCreateNew.Size = New System.Drawing.Size(289, 50)
        Me.mnuPresidentCreateNew.Text = "Create New"
        '
        'mnuStates
        '
        Me.mnuStates.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStatesSearch, Me.mnuStatesCreateNew})
        Me.mnuStates.Name = "mnuStates"
        Me.mnuStates.Size = New System.Drawing.Size(117, 49)
        Me.mnuStates.Text = "States"
        '
        'mnuStatesSearch
        '
        Me.mnuStatesSearch.Name = "mnuStatesSearch"
        Me.mnuStatesSearch.Size = New System.Drawing.Size(289, 50)
        Me.mnuStatesSearch.Text = "Search"
        '
        'mnuStatesCreateNew
        '
        Me.mnuStatesCreateNew.Name = "mnuStatesCreateNew"
        Me.mnuStatesCreateNew.Size = New System.Drawing.Size(289, 50)
        Me.mnuStatesCreateNew.Text = "Create New"
        '
        'tsMain
        '
        Me.tsMain.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPartyList, Me.ToolStripSeparator1, Me.btnPresidentSearch, Me.ToolStripSeparator2, Me.btnStatesSearch})
        Me.tsMain.Location = New System.Drawing.Point(0, 53)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(834, 52)
        Me.tsMain.TabIndex = 5
        Me.tsMain.Text = "ToolStrip1"
        '
        'btnPartyList
        '
        Me.btnPartyList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPartyList.Image = CType(resources.GetObject("btnPartyList.Image"), System.Drawing.Image)
        Me.btnPartyList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPartyList.Name = "btnPartyList"
        Me.btnPartyList.Size = New System.Drawing.Size(151, 49)
        Me.btnPartyList.Text = "Party List"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 52)
        '
        'btnPresidentSearch
        '
        Me.btnPresidentSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPresidentSearch.Image = CType(resources.GetObject("btnPresidentSearch.Image"), System.Drawing.Image)
        Me.btnPresidentSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPresidentSearch.Name = "btnPresidentSearch"
        Me.btnPresidentSearch.Size = New System.Drawing.Size(260, 49)
        Me.btnPresidentSearch.Text = "President Search"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 52)
        '
        'btnStatesSearch
        '
        Me.btnStatesSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnStatesSearch.Image = CType(resources.GetObject("btnStatesSearch.Image"), System.Drawing.Image)
        Me.btnStatesSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStatesSearch.Name = "btnStatesSearch"
        Me.btnStatesSearch.Size = New System.Drawing.Size(212, 49)
        Me.btnStatesSearch.Text = "States Search"
        '
        'mnuReports
        '
        Me.mnuReports.Name = "mnuReports"
        Me.mnuReports.Size = New System.Drawing.Size(127, 49)
        Me.mnuReports.Text = "Report"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(19.0!, 37.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 666)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "US Gov"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mnuMain As MenuStrip
    Friend WithEvents mnuParty As ToolStripMenuItem
    Friend WithEvents mnuPartyList As ToolStripMenuItem
    Friend WithEvents mnuPartyCreateNew As ToolStripMenuItem
    Friend WithEvents tsMain As ToolStrip
    Friend WithEvents btnPartyList As ToolStripButton
    Friend WithEvents btnPresidentSearch As ToolStripButton
    Friend WithEvents mnuPresident As ToolStripMenuItem
    Friend WithEvents mnuPresidentSearch As ToolStripMenuItem
    Friend WithEvents mnuPresidentCreateNew As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents mnuStates As ToolStripMenuItem
    Friend WithEvents mnuStatesSearch As ToolStripMenuItem
    Friend WithEvents mnuStatesCreateNew As ToolStripMenuItem
    Friend WithEvents btnStatesSearch As ToolStripButton
    Friend WithEvents mnuReports As ToolStripMenuItem
End Class
End Namespace
