<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmViewTX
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
        Me.dgvTX = New System.Windows.Forms.DataGridView()
        Me.lblAmt = New System.Windows.Forms.Label()
        Me.tbBal = New System.Windows.Forms.TextBox()
        Me.btnBack = New System.Windows.Forms.Button()
        CType(Me.dgvTX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvTX
        '
        Me.dgvTX.AllowUserToAddRows = False
        Me.dgvTX.AllowUserToDeleteRows = False
        Me.dgvTX.AllowUserToResizeColumns = False
        Me.dgvTX.AllowUserToResizeRows = False
        Me.dgvTX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvTX.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTX.Location = New System.Drawing.Point(54, 97)
        Me.dgvTX.MultiSelect = False
        Me.dgvTX.Name = "dgvTX"
        Me.dgvTX.ReadOnly = True
        Me.dgvTX.RowHeadersVisible = False
        Me.dgvTX.RowHeadersWidth = 100
        Me.dgvTX.RowTemplate.Height = 24
        Me.dgvTX.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvTX.Size = New System.Drawing.Size(1105, 565)
        Me.dgvTX.TabIndex = 27
        Me.dgvTX.TabStop = False
        '
        'lblAmt
        '
        Me.lblAmt.AutoSize = True
        Me.lblAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmt.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblAmt.Location = New System.Drawing.Point(620, 30)
        Me.lblAmt.Name = "lblAmt"
        Me.lblAmt.Size = New System.Drawing.Size(200, 29)
        Me.lblAmt.TabIndex = 28
        Me.lblAmt.Text = "Current Balance"
        '
        'tbBal
        '
        Me.tbBal.BackColor = System.Drawing.SystemColors.Window
        Me.tbBal.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBal.Location = New System.Drawing.Point(989, 26)
        Me.tbBal.Name = "tbBal"
        Me.tbBal.ReadOnly = True
        Me.tbBal.Size = New System.Drawing.Size(165, 34)
        Me.tbBal.TabIndex = 29
        Me.tbBal.TabStop = False
        Me.tbBal.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(1031, 689)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(109, 37)
        Me.btnBack.TabIndex = 30
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'frmViewTX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1227, 758)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.tbBal)
        Me.Controls.Add(Me.lblAmt)
        Me.Controls.Add(Me.dgvTX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmViewTX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View Transactions"
        CType(Me.dgvTX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvTX As DataGridView
    Friend WithEvents lblAmt As Label
    Friend WithEvents tbBal As TextBox
    Friend WithEvents btnBack As Button
End Class
