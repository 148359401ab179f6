<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.btnOtherSearches = New System.Windows.Forms.Button()
        Me.btnViewTX = New System.Windows.Forms.Button()
        Me.btnWithdrawal = New System.Windows.Forms.Button()
        Me.btnDeposit = New System.Windows.Forms.Button()
        Me.btnEnterCheck = New System.Windows.Forms.Button()
        Me.btnInterest = New System.Windows.Forms.Button()
        Me.btnCorrection = New System.Windows.Forms.Button()
        Me.btnSSDeposit = New System.Windows.Forms.Button()
        Me.lblESC = New System.Windows.Forms.Label()
        Me.btnInit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnOtherSearches
        '
        Me.btnOtherSearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOtherSearches.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnOtherSearches.Location = New System.Drawing.Point(490, 140)
        Me.btnOtherSearches.Name = "btnOtherSearches"
        Me.btnOtherSearches.Size = New System.Drawing.Size(310, 60)
        Me.btnOtherSearches.TabIndex = 5
        Me.btnOtherSearches.Text = "Other Searches"
        Me.btnOtherSearches.UseVisualStyleBackColor = True
        '
        'btnViewTX
        '
        Me.btnViewTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewTX.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnViewTX.Location = New System.Drawing.Point(490, 50)
        Me.btnViewTX.Name = "btnViewTX"
        Me.btnViewTX.Size = New System.Drawing.Size(310, 60)
        Me.btnViewTX.TabIndex = 4
        Me.btnViewTX.Text = "View Transactions"
        Me.btnViewTX.UseVisualStyleBackColor = True
        '
        'btnWithdrawal
        '
        Me.btnWithdrawal.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWithdrawal.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnWithdrawal.Location = New System.Drawing.Point(90, 230)
        Me.btnWithdrawal.Name = "btnWithdrawal"
        Me.btnWithdrawal.Size = New System.Drawing.Size(310, 60)
        Me.btnWithdrawal.TabIndex = 2
        Me.btnWithdrawal.Text = "Make Withdrawal"
        Me.btnWithdrawal.UseVisualStyleBackColor = True
        '
        'btnDeposit
        '
        Me.btnDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeposit.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnDeposit.Location = New System.Drawing.Point(90, 140)
        Me.btnDeposit.Name = "btnDeposit"
        Me.btnDeposit.Size = New System.Drawing.Size(310, 60)
        Me.btnDeposit.TabIndex = 1
        Me.btnDeposit.Text = "Make Deposit"
        Me.btnDeposit.UseVisualStyleBackColor = True
        '
        'btnEnterCheck
        '
        Me.btnEnterCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnterCheck.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnEnterCheck.Location = New System.Drawing.Point(90, 50)
        Me.btnEnterCheck.Name = "btnEnterCheck"
        Me.btnEnterCheck.Size = New System.Drawing.Size(310, 60)
        Me.btnEnterCheck.TabIndex = 0
        Me.btnEnterCheck.Text = "Enter Check"
        Me.btnEnterCheck.UseVisualStyleBackColor = True
        '
        'btnInterest
        '
        Me.btnInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInterest.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnInterest.Location = New System.Drawing.Point(90, 320)
        Me.btnInterest.Name = "btnInterest"
        Me.btnInterest.Size = New System.Drawing.Size(310, 60)
        Me.btnInterest.TabIndex = 3
        Me.btnInterest.Text = "Post Interest"
        Me.btnInterest.UseVisualStyleBackColor = True
        '
        'btnCorrection
        '
        Me.btnCorrection.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCorrection.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnCorrection.Location = New System.Drawing.Point(490, 320)
        Me.btnCorrection.Name = "btnCorrection"
        Me.btnCorrection.Size = New System.Drawing.Size(310, 60)
        Me.btnCorrection.TabIndex = 7
        Me.btnCorrection.Text = "Enter Correction"
        Me.btnCorrection.UseVisualStyleBackColor = True
        '
        'btnSSDeposit
        '
        Me.btnSSDeposit.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSDeposit.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnSSDeposit.Location = New System.Drawing.Point(490, 230)
        Me.btnSSDeposit.Name = "btnSSDeposit"
        Me.btnSSDeposit.Size = New System.Drawing.Size(310, 60)
        Me.btnSSDeposit.TabIndex = 6
        Me.btnSSDeposit.Text = "SS Deposit Settings"
        Me.btnSSDeposit.UseVisualStyleBackColor = True
        '
        'lblESC
        '
        Me.lblESC.AutoSize = True
        Me.lblESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESC.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblESC.Location = New System.Drawing.Point(353, 421)
        Me.lblESC.Name = "lblESC"
        Me.lblESC.Size = New System.Drawing.Size(184, 25)
        Me.lblESC.TabIndex = 48
        Me.lblESC.Text = "Press ESC to Exit"
        '
        'btnInit
        '
        Me.btnInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInit.Location = New System.Drawing.Point(90, 50)
        Me.btnInit.Name = "btnInit"
        Me.btnInit.Size = New System.Drawing.Size(310, 60)
        Me.btnInit.TabIndex = 49
        Me.btnInit.Text = "Enter Initial Data"
        Me.btnInit.UseVisualStyleBackColor = True
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(890, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblESC)
        Me.Controls.Add(Me.btnInterest)
        Me.Controls.Add(Me.btnCorrection)
        Me.Controls.Add(Me.btnSSDeposit)
        Me.Controls.Add(Me.btnOtherSearches)
        Me.Controls.Add(Me.btnViewTX)
        Me.Controls.Add(Me.btnWithdrawal)
        Me.Controls.Add(Me.btnDeposit)
        Me.Controls.Add(Me.btnEnterCheck)
        Me.Controls.Add(Me.btnInit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check Book"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOtherSearches As Button
    Friend WithEvents btnViewTX As Button
    Friend WithEvents btnWithdrawal As Button
    Friend WithEvents btnDeposit As Button
    Friend WithEvents btnEnterCheck As Button
    Friend WithEvents btnInterest As Button
    Friend WithEvents btnCorrection As Button
    Friend WithEvents btnSSDeposit As Button
    Friend WithEvents lblESC As Label
    Friend WithEvents btnInit As Button
End Class
