Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmData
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
        Me.gList = New System.Windows.Forms.DataGridView()
        Me.btnPresidents = New System.Windows.Forms.Button()
        Me.btnParty = New System.Windows.Forms.Button()
        Me.txtPresidentId = New System.Windows.Forms.TextBox()
        Me.txtPartyId = New System.Windows.Forms.TextBox()
        Me.btnDeletePresident = New System.Windows.Forms.Button()
        Me.btnDeleteParty = New System.Windows.Forms.Button()
        Me.btnGetStates = New System.Windows.Forms.Button()
        Me.txtStatesId = New System.Windows.Forms.TextBox()
        CType(Me.gList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gList
        '
        Me.gList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gList.Location = New System.Drawing.Point(1, 216)
        Me.gList.Name = "gList"
        Me.gList.RowTemplate.Height = 33
        Me.gList.Size = New System.Drawing.Size(1484, 717)
        Me.gList.TabIndex = 0
        '
        'btnPresidents
        '
        Me.btnPresidents.Location = New System.Drawing.Point(243, 74)
        Me.btnPresidents.Name = "btnPresidents"
        Me.btnPresidents.Size = New System.Drawing.Size(183, 48)
        Me.btnPresidents.TabIndex = 1
        Me.btnPresidents.Text = "Get President"
        Me.btnPresidents.UseVisualStyleBackColor = True
        '
        'btnParty
        '
        Me.btnParty.Location = New System.Drawing.Point(707, 74)
        Me.btnParty.Name = "btnParty"
        Me.btnParty.Size = New System.Drawing.Size(148, 48)
        Me.btnParty.TabIndex = 2
        Me.btnParty.Text = "Parties"
        Me.btnParty.UseVisualStyleBackColor = True
        '
        'txtPresidentId
        '
        Me.txtPresidentId.Location = New System.Drawing.Point(1, 82)
        Me.txtPresidentId.Name = "txtPresidentId"
        Me.txtPresidentId.Size = New System.Drawing.Size(211, 31)
        Me.txtPresidentId.TabIndex = 3
        '
        'txtPartyId
        '
        Me.txtPartyId.Location = New System.Drawing.Point(459, 82)
        Me.txtPartyId.Name = "txtPartyId"
        Me.txtPartyId.Size = New System.Drawing.Size(208, 31)
        Me.txtPartyId.TabIndex = 4
        '
        'btnDeletePresident
        '
        Me.btnDeletePresident.AutoSize = True
        Me.btnDeletePresident.Location = New System.Drawing.Point(1, 140)
        Me.btnDeletePresident.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDeletePresident.Name = "btnDeletePresident"
        Me.btnDeletePresident.Size = New System.Drawing.Size(216, 48)
        Me.btnDeletePresident.TabIndex = 5
        Me.btnDeletePresident.Text = "Delete President"
        Me.btnDeletePresident.UseVisualStyleBackColor = True
        '
        'btnDeleteParty
        '
        Me.btnDeleteParty.Location = New System.Drawing.Point(459, 140)
        Me.btnDeleteParty.Name = "btnDeleteParty"
        Me.btnDeleteParty.Size = New System.Drawing.Size(208, 48)
        Me.btnDeleteParty.TabIndex = 6
        Me.btnDeleteParty.Text = "Delete Party"
        Me.btnDeleteParty.UseVisualStyleBackColor = True
        '
        'btnGetStates
        '
        Me.btnGetStates.Location = New System.Drawing.Point(1331, 74)
        Me.btnGetStates.Name = "btnGetStates"
        Me.btnGetStates.Size = New System.Drawing.Size(145, 48)
        Me.btnGetStates.TabIndex = 7
        Me.btnGetStates.Text = "Get states"
        Me.btnGetStates.UseVisualStyleBackColor = True
        '
        'txtStatesId
        '
        Me.txtStatesId.Location = New System.Drawing.Point(1112, 82)
        Me.txtStatesId.Name = "txtStatesId"
        Me.txtStatesId.Size = New System.Drawing.Size(164, 31)
        Me.txtStatesId.TabIndex = 8
        '
        'frmData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1488, 928)
        Me.Controls.Add(Me.txtStatesId)
        Me.Controls.Add(Me.btnGetStates)
        Me.Controls.Add(Me.btnDeleteParty)
        Me.Controls.Add(Me.btnDeletePresident)
        Me.Controls.Add(Me.txtPartyId)
        Me.Controls.Add(Me.txtPresidentId)
        Me.Controls.Add(Me.btnParty)
        Me.Controls.Add(Me.btnPresidents)
        Me.Controls.Add(Me.gList)
        Me.Name = "frmData"
        Me.Text = "Data"
        CType(Me.gList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gList As DataGridView
    Friend WithEvents btnPresidents As Button
    Friend WithEvents btnParty As Button
    Friend WithEvents txtPresidentId As TextBox
    Friend WithEvents txtPartyId As TextBox
    Friend WithEvents btnDeletePresident As Button
    Friend WithEvents btnDeleteParty As Button
    Friend WithEvents btnGetStates As Button
    Friend WithEvents txtStatesId As TextBox
End Class
End Namespace
