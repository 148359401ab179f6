<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewData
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
        Me.tbDepositDesc = New System.Windows.Forms.TextBox()
        Me.btnMakeDB = New System.Windows.Forms.Button()
        Me.lblDD = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSSType = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbDepositAmt = New System.Windows.Forms.TextBox()
        Me.tbDepositType = New System.Windows.Forms.TextBox()
        Me.tbBeginBal = New System.Windows.Forms.TextBox()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.tbMessage = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbDate = New System.Windows.Forms.TextBox()
        Me.btnGet = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'tbDepositDesc
        '
        Me.tbDepositDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositDesc.Location = New System.Drawing.Point(224, 300)
        Me.tbDepositDesc.Name = "tbDepositDesc"
        Me.tbDepositDesc.Size = New System.Drawing.Size(138, 30)
        Me.tbDepositDesc.TabIndex = 50
        Me.tbDepositDesc.TabStop = False
        '
        'btnMakeDB
        '
        Me.btnMakeDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMakeDB.Location = New System.Drawing.Point(34, 29)
        Me.btnMakeDB.Name = "btnMakeDB"
        Me.btnMakeDB.Size = New System.Drawing.Size(378, 37)
        Me.btnMakeDB.TabIndex = 42
        Me.btnMakeDB.Text = "Make DB and Tables"
        Me.btnMakeDB.UseVisualStyleBackColor = True
        '
        'lblDD
        '
        Me.lblDD.AutoSize = True
        Me.lblDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDD.Location = New System.Drawing.Point(37, 306)
        Me.lblDD.Name = "lblDD"
        Me.lblDD.Size = New System.Drawing.Size(177, 20)
        Me.lblDD.TabIndex = 49
        Me.lblDD.Text = "Deposit Description"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(62, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 20)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Begining Balance"
        '
        'lblSSType
        '
        Me.lblSSType.AutoSize = True
        Me.lblSSType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSType.Location = New System.Drawing.Point(98, 246)
        Me.lblSSType.Name = "lblSSType"
        Me.lblSSType.Size = New System.Drawing.Size(120, 20)
        Me.lblSSType.TabIndex = 48
        Me.lblSSType.Text = "Deposit Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(42, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 20)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "SS Deposit Amount"
        '
        'tbDepositAmt
        '
        Me.tbDepositAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositAmt.Location = New System.Drawing.Point(224, 180)
        Me.tbDepositAmt.Name = "tbDepositAmt"
        Me.tbDepositAmt.Size = New System.Drawing.Size(138, 30)
        Me.tbDepositAmt.TabIndex = 44
        '
        'tbDepositType
        '
        Me.tbDepositType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositType.Location = New System.Drawing.Point(224, 240)
        Me.tbDepositType.Name = "tbDepositType"
        Me.tbDepositType.Size = New System.Drawing.Size(138, 30)
        Me.tbDepositType.TabIndex = 45
        Me.tbDepositType.TabStop = False
        '
        'tbBeginBal
        '
        Me.tbBeginBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBeginBal.Location = New System.Drawing.Point(224, 100)
        Me.tbBeginBal.Name = "tbBeginBal"
        Me.tbBeginBal.Size = New System.Drawing.Size(138, 30)
        Me.tbBeginBal.TabIndex = 43
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(285, 550)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(89, 44)
        Me.btnBack.TabIndex = 52
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(60, 550)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 37)
        Me.btnSave.TabIndex = 51
        Me.btnSave.Text = "SAVE"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'tbMessage
        '
        Me.tbMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMessage.Location = New System.Drawing.Point(46, 485)
        Me.tbMessage.Name = "tbMessage"
        Me.tbMessage.Size = New System.Drawing.Size(358, 30)
        Me.tbMessage.TabIndex = 53
        Me.tbMessage.TabStop = False
        Me.tbMessage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(56, 406)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Date Value"
        '
        'tbDate
        '
        Me.tbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDate.Location = New System.Drawing.Point(169, 400)
        Me.tbDate.Name = "tbDate"
        Me.tbDate.Size = New System.Drawing.Size(138, 30)
        Me.tbDate.TabIndex = 54
        Me.tbDate.TabStop = False
        '
        'btnGet
        '
        Me.btnGet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGet.Location = New System.Drawing.Point(327, 400)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(85, 37)
        Me.btnGet.TabIndex = 58
        Me.btnGet.Text = "GET"
        Me.btnGet.UseVisualStyleBackColor = True
        Me.btnGet.Visible = False
        '
        'frmNewData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 666)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnGet)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbDate)
        Me.Controls.Add(Me.tbMessage)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.tbDepositDesc)
        Me.Controls.Add(Me.btnMakeDB)
        Me.Controls.Add(Me.lblDD)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblSSType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbDepositAmt)
        Me.Controls.Add(Me.tbDepositType)
        Me.Controls.Add(Me.tbBeginBal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Initial Data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbDepositDesc As TextBox
    Friend WithEvents btnMakeDB As Button
    Friend WithEvents lblDD As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblSSType As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents tbDepositAmt As TextBox
    Friend WithEvents tbDepositType As TextBox
    Friend WithEvents tbBeginBal As TextBox
    Friend WithEvents btnBack As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents tbMessage As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents tbDate As TextBox
    Friend WithEvents btnGet As Button
End Class
