<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSSUpdate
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbSID = New System.Windows.Forms.TextBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbDepositAmt = New System.Windows.Forms.TextBox()
        Me.tbDepositDesc = New System.Windows.Forms.TextBox()
        Me.tbDepositType = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(165, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 25)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "SID"
        '
        'tbSID
        '
        Me.tbSID.BackColor = System.Drawing.SystemColors.Window
        Me.tbSID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSID.Location = New System.Drawing.Point(230, 32)
        Me.tbSID.Name = "tbSID"
        Me.tbSID.ReadOnly = True
        Me.tbSID.Size = New System.Drawing.Size(32, 30)
        Me.tbSID.TabIndex = 44
        Me.tbSID.TabStop = False
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(238, 287)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(121, 36)
        Me.btnUpdate.TabIndex = 54
        Me.btnUpdate.Text = "UPDATE"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(58, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 25)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Deposit Desc"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(58, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 25)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Deposit Type"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(38, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 25)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Depost Amount"
        '
        'tbDepositAmt
        '
        Me.tbDepositAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositAmt.Location = New System.Drawing.Point(230, 90)
        Me.tbDepositAmt.Name = "tbDepositAmt"
        Me.tbDepositAmt.Size = New System.Drawing.Size(137, 30)
        Me.tbDepositAmt.TabIndex = 48
        '
        'tbDepositDesc
        '
        Me.tbDepositDesc.BackColor = System.Drawing.SystemColors.Window
        Me.tbDepositDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositDesc.Location = New System.Drawing.Point(230, 222)
        Me.tbDepositDesc.Name = "tbDepositDesc"
        Me.tbDepositDesc.ReadOnly = True
        Me.tbDepositDesc.Size = New System.Drawing.Size(137, 30)
        Me.tbDepositDesc.TabIndex = 50
        Me.tbDepositDesc.TabStop = False
        '
        'tbDepositType
        '
        Me.tbDepositType.BackColor = System.Drawing.SystemColors.Window
        Me.tbDepositType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDepositType.Location = New System.Drawing.Point(230, 157)
        Me.tbDepositType.Name = "tbDepositType"
        Me.tbDepositType.ReadOnly = True
        Me.tbDepositType.Size = New System.Drawing.Size(137, 30)
        Me.tbDepositType.TabIndex = 49
        Me.tbDepositType.TabStop = False
        '
        'frmSSUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 356)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.tbDepositAmt)
        Me.Controls.Add(Me.tbDepositDesc)
        Me.Controls.Add(Me.tbDepositType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbSID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSSUpdate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Social Security Update"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents tbSID As TextBox
    Friend WithEvents btnUpdate As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents tbDepositAmt As TextBox
    Friend WithEvents tbDepositDesc As TextBox
    Friend WithEvents tbDepositType As TextBox
End Class
