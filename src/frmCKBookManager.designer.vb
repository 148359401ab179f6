<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCKBookManager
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
        Me.tbDateToday = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblCKNum = New System.Windows.Forms.Label()
        Me.tbCKNum = New System.Windows.Forms.TextBox()
        Me.tbAmount = New System.Windows.Forms.TextBox()
        Me.tbTXType = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTxDesc = New System.Windows.Forms.Label()
        Me.tbNewBal = New System.Windows.Forms.TextBox()
        Me.tbCurrentBal = New System.Windows.Forms.TextBox()
        Me.tbDesc = New System.Windows.Forms.TextBox()
        Me.btnPost = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbDateToday
        '
        Me.tbDateToday.BackColor = System.Drawing.SystemColors.Window
        Me.tbDateToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDateToday.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbDateToday.Location = New System.Drawing.Point(230, 50)
        Me.tbDateToday.Name = "tbDateToday"
        Me.tbDateToday.ReadOnly = True
        Me.tbDateToday.Size = New System.Drawing.Size(138, 30)
        Me.tbDateToday.TabIndex = 65
        Me.tbDateToday.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(181, 25)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Transaction Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(167, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 25)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Date"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(134, 154)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 25)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "Amount"
        '
        'lblCKNum
        '
        Me.lblCKNum.AutoSize = True
        Me.lblCKNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCKNum.Location = New System.Drawing.Point(398, 154)
        Me.lblCKNum.Name = "lblCKNum"
        Me.lblCKNum.Size = New System.Drawing.Size(92, 25)
        Me.lblCKNum.TabIndex = 69
        Me.lblCKNum.Text = "Check #"
        Me.lblCKNum.Visible = False
        '
        'tbCKNum
        '
        Me.tbCKNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCKNum.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbCKNum.Location = New System.Drawing.Point(496, 150)
        Me.tbCKNum.Name = "tbCKNum"
        Me.tbCKNum.Size = New System.Drawing.Size(90, 30)
        Me.tbCKNum.TabIndex = 68
        Me.tbCKNum.Visible = False
        '
        'tbAmount
        '
        Me.tbAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAmount.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbAmount.Location = New System.Drawing.Point(230, 150)
        Me.tbAmount.Name = "tbAmount"
        Me.tbAmount.Size = New System.Drawing.Size(138, 30)
        Me.tbAmount.TabIndex = 67
        '
        'tbTXType
        '
        Me.tbTXType.BackColor = System.Drawing.SystemColors.Window
        Me.tbTXType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTXType.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbTXType.Location = New System.Drawing.Point(230, 100)
        Me.tbTXType.Name = "tbTXType"
        Me.tbTXType.ReadOnly = True
        Me.tbTXType.Size = New System.Drawing.Size(138, 30)
        Me.tbTXType.TabIndex = 66
        Me.tbTXType.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(82, 300)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 25)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "New Balance"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(52, 250)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 25)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Current Balance"
        '
        'lblTxDesc
        '
        Me.lblTxDesc.AutoSize = True
        Me.lblTxDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxDesc.Location = New System.Drawing.Point(33, 200)
        Me.lblTxDesc.Name = "lblTxDesc"
        Me.lblTxDesc.Size = New System.Drawing.Size(120, 25)
        Me.lblTxDesc.TabIndex = 75
        Me.lblTxDesc.Text = "Description"
        '
        'tbNewBal
        '
        Me.tbNewBal.BackColor = System.Drawing.SystemColors.Window
        Me.tbNewBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNewBal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbNewBal.Location = New System.Drawing.Point(230, 297)
        Me.tbNewBal.Name = "tbNewBal"
        Me.tbNewBal.ReadOnly = True
        Me.tbNewBal.Size = New System.Drawing.Size(138, 30)
        Me.tbNewBal.TabIndex = 74
        Me.tbNewBal.TabStop = False
        '
        'tbCurrentBal
        '
        Me.tbCurrentBal.BackColor = System.Drawing.SystemColors.Window
        Me.tbCurrentBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCurrentBal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbCurrentBal.Location = New System.Drawing.Point(230, 247)
        Me.tbCurrentBal.Name = "tbCurrentBal"
        Me.tbCurrentBal.ReadOnly = True
        Me.tbCurrentBal.Size = New System.Drawing.Size(138, 30)
        Me.tbCurrentBal.TabIndex = 73
        Me.tbCurrentBal.TabStop = False
        '
        'tbDesc
        '
        Me.tbDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDesc.ForeColor = System.Drawing.SystemColors.Desktop
        Me.tbDesc.Location = New System.Drawing.Point(159, 197)
        Me.tbDesc.MaxLength = 32
        Me.tbDesc.Name = "tbDesc"
        Me.tbDesc.Size = New System.Drawing.Size(444, 30)
        Me.tbDesc.TabIndex = 72
        '
        'btnPost
        '
        Me.btnPost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPost.Location = New System.Drawing.Point(474, 324)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(112, 41)
        Me.btnPost.TabIndex = 79
        Me.btnPost.Text = "POST"
        Me.btnPost.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(474, 259)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(112, 37)
        Me.btnBack.TabIndex = 78
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(474, 324)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 41)
        Me.btnSave.TabIndex = 80
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'frmCKBookManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 396)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnPost)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTxDesc)
        Me.Controls.Add(Me.tbNewBal)
        Me.Controls.Add(Me.tbCurrentBal)
        Me.Controls.Add(Me.tbDesc)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblCKNum)
        Me.Controls.Add(Me.tbCKNum)
        Me.Controls.Add(Me.tbAmount)
        Me.Controls.Add(Me.tbTXType)
        Me.Controls.Add(Me.tbDateToday)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCKBookManager"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check Book Manager"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbDateToday As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblCKNum As Label
    Friend WithEvents tbCKNum As TextBox
    Friend WithEvents tbAmount As TextBox
    Friend WithEvents tbTXType As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblTxDesc As Label
    Friend WithEvents tbNewBal As TextBox
    Friend WithEvents tbCurrentBal As TextBox
    Friend WithEvents tbDesc As TextBox
    Friend WithEvents btnPost As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnSave As Button
End Class
