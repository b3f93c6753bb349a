Namespace USGov
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmStatesEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblStatesCode = New System.Windows.Forms.Label()
        Me.lblStatesName = New System.Windows.Forms.Label()
        Me.lblPopValue = New System.Windows.Forms.Label()
        Me.lblRepublicanVotes = New System.Windows.Forms.Label()
        Me.lblDemocratVotes = New System.Windows.Forms.Label()
        Me.txtStatesName = New System.Windows.Forms.TextBox()
        Me.txtStateCode = New System.Windows.Forms.TextBox()
        Me.txtPopulation = New System.Windows.Forms.TextBox()
        Me.txtRepublicanVotes = New System.Windows.Forms.TextBox()
        Me.txtDemocratVote = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatesCode, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblStatesName, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPopValue, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRepublicanVotes, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDemocratVotes, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStatesName, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtStateCode, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPopulation, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtRepublicanVotes, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtDemocratVote, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1270, 277)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblStatesCode
        '
        Me.lblStatesCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStatesCode.AutoSize = True
        Me.lblStatesCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatesCode.Location = New System.Drawing.Point(3, 50)
        Me.lblStatesCode.Name = "lblStatesCode"
        Me.lblStatesCode.Size = New System.Drawing.Size(164, 31)
        Me.lblStatesCode.TabIndex = 1
        Me.lblStatesCode.Text = "States Code"
        '
        'lblStatesName
        '
        Me.lblStatesName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStatesName.AutoSize = True
        Me.lblStatesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatesName.Location = New System.Drawing.Point(3, 6)
        Me.lblStatesName.Name = "lblStatesName"
        Me.lblStatesName.Size = New System.Drawing.Size(171, 31)
        Me.lblStatesName.TabIndex = 0
        Me.lblStatesName.Text = "States Name"
        '
        'lblPopValue
        '
        Me.lblPopValue.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPopValue.AutoSize = True
        Me.lblPopValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPopValue.Location = New System.Drawing.Point(3, 94)
        Me.lblPopValue.Name = "lblPopValue"
        Me.lblPopValue.Size = New System.Drawing.Size(218, 31)
        Me.lblPopValue.TabIndex = 2
        Me.lblPopValue.Text = "Population Value"
        '
        'lblRepublicanVotes
        '
        Me.lblRepublicanVotes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRepublicanVotes.AutoSize = True
        Me.lblRepublicanVotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepublicanVotes.Location = New System.Drawing.Point(3, 138)
        Me.lblRepublicanVotes.Name = "lblRepublicanVotes"
        Me.lblRepublicanVotes.Size = New System.Drawing.Size(227, 31)
        Me.lblRepublicanVotes.TabIndex = 3
        Me.lblRepublicanVotes.Text = "Republican Votes"
        '
        'lblDemocratVotes
        '
        Me.lblDemocratVotes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDemocratVotes.AutoSize = True
        Me.lblDemocratVotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemocratVotes.Location = New System.Drawing.Point(3, 182)
        Me.lblDemocratVotes.Name = "lblDemocratVotes"
        Me.lblDemocratVotes.Size = New System.Drawing.Size(209, 31)
        Me.lblDemocratVotes.TabIndex = 4
        Me.lblDemocratVotes.Text = "Democrat Votes"
        '
        'txtStatesName
        '
        Me.txtStatesName.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatesName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatesName.Location = New System.Drawing.Point(236, 3)
        Me.txtStatesName.Name = "txtStatesName"
        Me.txtStatesName.Size = New System.Drawing.Size(1031, 38)
        Me.txtStatesName.TabIndex = 6
        '
        'txtStateCode
        '
        Me.txtStateCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCode.Location = New System.Drawing.Point(236, 47)
        Me.txtStateCode.Name = "txtStateCode"
        Me.txtStateCode.Size = New System.Drawing.Size(1031, 38)
        Me.txtStateCode.TabIndex = 7
        '
        'txtPopulation
        '
        Me.txtPopulation.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPopulation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPopulation.Location = New System.Drawing.Point(236, 91)
        Me.txtPopulation.Name = "txtPopulation"
        Me.txtPopulation.Size = New System.Drawing.Size(1031, 38)
        Me.txtPopulation.TabIndex = 8
        '
        'txtRepublicanVotes
        '
        Me.txtRepublicanVotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRepublicanVotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRepublicanVotes.Location = New System.Drawing.Point(236, 135)
        Me.txtRepublicanVotes.Name = "txtRepublicanVotes"
        Me.txtRepublicanVotes.Size = New System.Drawing.Size(1031, 38)
        Me.txtRepublicanVotes.TabIndex = 9
        '
        'txtDemocratVote
        '
        Me.txtDemocratVote.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDemocratVote.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.125!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDemocratVote.Location = New System.Drawing.Point(236, 179)
        Me.txtDemocratVote.Name = "txtDemocratVote"
        Me.txtDemocratVote.Size = New System.Drawing.Size(1031, 38)
        Me.txtDemocratVote.TabIndex = 10
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDelete, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(236, 223)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(202, 41)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'btnSave
        '
        Me.btnSave.AutoSize = True
        Me.btnSave.Location = New System.Drawing.Point(3, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(95, 35)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AutoSize = True
        Me.btnDelete.Location = New System.Drawing.Point(104, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(95, 35)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmStatesEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1270, 277)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.875!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmStatesEdit"
        Me.Text = "State Edit"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents lblStatesCode As Label
    Friend WithEvents lblStatesName As Label
    Friend WithEvents lblPopValue As Label
    Friend WithEvents lblRepublicanVotes As Label
    Friend WithEvents lblDemocratVotes As Label
    Friend WithEvents txtStatesName As TextBox
    Friend WithEvents txtStateCode As TextBox
    Friend WithEvents txtPopulation As TextBox
    Friend WithEvents txtRepublicanVotes As TextBox
    Friend WithEvents txtDemocratVote As TextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
End Class
End Namespace
