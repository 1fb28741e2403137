<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPayment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPayment))
        Me.btnOkNhan = New System.Windows.Forms.Button()
        Me.btnOkThanhtoan = New System.Windows.Forms.Button()
        Me.txtCash = New System.Windows.Forms.MaskedTextBox()
        Me.txtChange = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtTA = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnOkNhan
        '
        Me.btnOkNhan.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnOkNhan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOkNhan.FlatAppearance.BorderSize = 0
        Me.btnOkNhan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOkNhan.Location = New System.Drawing.Point(286, 51)
        Me.btnOkNhan.Name = "btnOkNhan"
        Me.btnOkNhan.Size = New System.Drawing.Size(30, 30)
        Me.btnOkNhan.TabIndex = 13
        Me.btnOkNhan.UseVisualStyleBackColor = False
        '
        'btnOkThanhtoan
        '
        Me.btnOkThanhtoan.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOkThanhtoan.Location = New System.Drawing.Point(159, 140)
        Me.btnOkThanhtoan.Name = "btnOkThanhtoan"
        Me.btnOkThanhtoan.Size = New System.Drawing.Size(55, 38)
        Me.btnOkThanhtoan.TabIndex = 12
        Me.btnOkThanhtoan.Text = "OK"
        Me.btnOkThanhtoan.UseVisualStyleBackColor = True
        '
        'txtCash
        '
        Me.txtCash.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCash.Location = New System.Drawing.Point(114, 51)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(166, 31)
        Me.txtCash.TabIndex = 6
        Me.txtCash.Text = "0"
        Me.txtCash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtChange
        '
        Me.txtChange.BackColor = System.Drawing.Color.White
        Me.txtChange.Enabled = False
        Me.txtChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChange.Location = New System.Drawing.Point(113, 87)
        Me.txtChange.Name = "txtChange"
        Me.txtChange.Size = New System.Drawing.Size(167, 38)
        Me.txtChange.TabIndex = 11
        Me.txtChange.Text = "0"
        Me.txtChange.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(24, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 19)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Hoàn tiền:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(25, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 19)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Tổng tiền:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(25, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 19)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Tiền nhận:"
        '
        'txtTA
        '
        Me.txtTA.BackColor = System.Drawing.Color.White
        Me.txtTA.Enabled = False
        Me.txtTA.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTA.Location = New System.Drawing.Point(114, 16)
        Me.txtTA.Name = "txtTA"
        Me.txtTA.Size = New System.Drawing.Size(167, 31)
        Me.txtTA.TabIndex = 10
        Me.txtTA.Text = "0"
        Me.txtTA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmPayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(341, 194)
        Me.Controls.Add(Me.btnOkNhan)
        Me.Controls.Add(Me.btnOkThanhtoan)
        Me.Controls.Add(Me.txtCash)
        Me.Controls.Add(Me.txtChange)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPayment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOkNhan As Button
    Friend WithEvents btnOkThanhtoan As Button
    Friend WithEvents txtCash As MaskedTextBox
    Friend WithEvents txtChange As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtTA As TextBox
End Class
