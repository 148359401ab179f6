<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOtherSearches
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
        Me.lblYear = New System.Windows.Forms.Label()
        Me.lblToMonth = New System.Windows.Forms.Label()
        Me.lblFromMonth = New System.Windows.Forms.Label()
        Me.cbToMo = New System.Windows.Forms.ComboBox()
        Me.cbFromMo = New System.Windows.Forms.ComboBox()
        Me.lblTxType = New System.Windows.Forms.Label()
        Me.cbTxType = New System.Windows.Forms.ComboBox()
        Me.tbYear = New System.Windows.Forms.TextBox()
        Me.btnTxMoYr = New System.Windows.Forms.Button()
        Me.btnMoYr = New System.Windows.Forms.Button()
        Me.btnMoRangeYear = New System.Windows.Forms.Button()
        Me.btnYear = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(702, 35)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(57, 25)
        Me.lblYear.TabIndex = 60
        Me.lblYear.Text = "Year"
        Me.lblYear.Visible = False
        '
        'lblToMonth
        '
        Me.lblToMonth.AutoSize = True
        Me.lblToMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToMonth.Location = New System.Drawing.Point(498, 35)
        Me.lblToMonth.Name = "lblToMonth"
        Me.lblToMonth.Size = New System.Drawing.Size(72, 25)
        Me.lblToMonth.TabIndex = 59
        Me.lblToMonth.Text = "Month"
        Me.lblToMonth.Visible = False
        '
        'lblFromMonth
        '
        Me.lblFromMonth.AutoSize = True
        Me.lblFromMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromMonth.Location = New System.Drawing.Point(301, 35)
        Me.lblFromMonth.Name = "lblFromMonth"
        Me.lblFromMonth.Size = New System.Drawing.Size(72, 25)
        Me.lblFromMonth.TabIndex = 58
        Me.lblFromMonth.Text = "Month"
        Me.lblFromMonth.Visible = False
        '
        'cbToMo
        '
        Me.cbToMo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbToMo.FormattingEnabled = True
        Me.cbToMo.Location = New System.Drawing.Point(494, 70)
        Me.cbToMo.Name = "cbToMo"
        Me.cbToMo.Size = New System.Drawing.Size(155, 33)
        Me.cbToMo.TabIndex = 57
        Me.cbToMo.TabStop = False
        Me.cbToMo.Tag = ""
        Me.cbToMo.Visible = False
        '
        'cbFromMo
        '
        Me.cbFromMo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFromMo.FormattingEnabled = True
        Me.cbFromMo.Location = New System.Drawing.Point(290, 70)
        Me.cbFromMo.Name = "cbFromMo"
        Me.cbFromMo.Size = New System.Drawing.Size(155, 33)
        Me.cbFromMo.TabIndex = 56
        Me.cbFromMo.TabStop = False
        Me.cbFromMo.Tag = ""
        Me.cbFromMo.Visible = False
        '
        'lblTxType
        '
        Me.lblTxType.AutoSize = True
        Me.lblTxType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxType.Location = New System.Drawing.Point(85, 35)
        Me.lblTxType.Name = "lblTxType"
        Me.lblTxType.Size = New System.Drawing.Size(92, 25)
        Me.lblTxType.TabIndex = 55
        Me.lblTxType.Text = "Tx Type"
        Me.lblTxType.Visible = False
        '
        'cbTxType
        '
        Me.cbTxType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTxType.FormattingEnabled = True
        Me.cbTxType.Location = New System.Drawing.Point(74, 70)
        Me.cbTxType.Name = "cbTxType"
        Me.cbTxType.Size = New System.Drawing.Size(155, 33)
        Me.cbTxType.TabIndex = 54
        Me.cbTxType.TabStop = False
        Me.cbTxType.Tag = ""
        Me.cbTxType.Visible = False
        '
        'tbYear
        '
        Me.tbYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbYear.Location = New System.Drawing.Point(707, 70)
        Me.tbYear.MaxLength = 4
        Me.tbYear.Name = "tbYear"
        Me.tbYear.Size = New System.Drawing.Size(100, 30)
        Me.tbYear.TabIndex = 61
        Me.tbYear.Visible = False
        Me.tbYear.WordWrap = False
        '
        'btnTxMoYr
        '
        Me.btnTxMoYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTxMoYr.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnTxMoYr.Location = New System.Drawing.Point(455, 242)
        Me.btnTxMoYr.Name = "btnTxMoYr"
        Me.btnTxMoYr.Size = New System.Drawing.Size(484, 60)
        Me.btnTxMoYr.TabIndex = 65
        Me.btnTxMoYr.TabStop = False
        Me.btnTxMoYr.Text = "Search by TxType && Month &&Year"
        Me.btnTxMoYr.UseVisualStyleBackColor = True
        '
        'btnMoYr
        '
        Me.btnMoYr.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoYr.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnMoYr.Location = New System.Drawing.Point(53, 140)
        Me.btnMoYr.Name = "btnMoYr"
        Me.btnMoYr.Size = New System.Drawing.Size(353, 60)
        Me.btnMoYr.TabIndex = 64
        Me.btnMoYr.TabStop = False
        Me.btnMoYr.Text = "Search by Month && Year"
        Me.btnMoYr.UseVisualStyleBackColor = True
        '
        'btnMoRangeYear
        '
        Me.btnMoRangeYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMoRangeYear.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnMoRangeYear.Location = New System.Drawing.Point(455, 140)
        Me.btnMoRangeYear.Name = "btnMoRangeYear"
        Me.btnMoRangeYear.Size = New System.Drawing.Size(484, 60)
        Me.btnMoRangeYear.TabIndex = 63
        Me.btnMoRangeYear.TabStop = False
        Me.btnMoRangeYear.Text = "Search by Month Range && Year"
        Me.btnMoRangeYear.UseVisualStyleBackColor = True
        '
        'btnYear
        '
        Me.btnYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYear.ForeColor = System.Drawing.SystemColors.Desktop
        Me.btnYear.Location = New System.Drawing.Point(53, 242)
        Me.btnYear.Name = "btnYear"
        Me.btnYear.Size = New System.Drawing.Size(353, 60)
        Me.btnYear.TabIndex = 62
        Me.btnYear.TabStop = False
        Me.btnYear.Text = "Search by Year"
        Me.btnYear.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(768, 335)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(111, 37)
        Me.btnBack.TabIndex = 67
        Me.btnBack.Text = "BACK"
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(590, 335)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(111, 37)
        Me.btnSearch.TabIndex = 66
        Me.btnSearch.Text = "SEARCH"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'frmOtherSearches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(990, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnTxMoYr)
        Me.Controls.Add(Me.btnMoYr)
        Me.Controls.Add(Me.btnMoRangeYear)
        Me.Controls.Add(Me.btnYear)
        Me.Controls.Add(Me.tbYear)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.lblToMonth)
        Me.Controls.Add(Me.lblFromMonth)
        Me.Controls.Add(Me.cbToMo)
        Me.Controls.Add(Me.cbFromMo)
        Me.Controls.Add(Me.lblTxType)
        Me.Controls.Add(Me.cbTxType)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOtherSearches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Other Searches"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblYear As Label
    Friend WithEvents lblToMonth As Label
    Friend WithEvents lblFromMonth As Label
    Friend WithEvents cbToMo As ComboBox
    Friend WithEvents cbFromMo As ComboBox
    Friend WithEvents lblTxType As Label
    Friend WithEvents cbTxType As ComboBox
    Friend WithEvents tbYear As TextBox
    Friend WithEvents btnTxMoYr As Button
    Friend WithEvents btnMoYr As Button
    Friend WithEvents btnMoRangeYear As Button
    Friend WithEvents btnYear As Button
    Friend WithEvents btnBack As Button
    Friend WithEvents btnSearch As Button
End Class
