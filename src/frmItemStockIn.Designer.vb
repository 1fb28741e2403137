<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemStockIn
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemStockIn))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.checkerVAT = New System.Windows.Forms.CheckBox()
        Me.txtVATsp = New System.Windows.Forms.TextBox()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtUnitPrice = New System.Windows.Forms.TextBox()
        Me.CheckBoxTiente = New System.Windows.Forms.CheckBox()
        Me.GroupBoxTiente = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxTiente.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(35, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 24)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "Số lượng nhập:"
        '
        'checkerVAT
        '
        Me.checkerVAT.AutoSize = True
        Me.checkerVAT.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkerVAT.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.checkerVAT.Location = New System.Drawing.Point(71, 70)
        Me.checkerVAT.Name = "checkerVAT"
        Me.checkerVAT.Size = New System.Drawing.Size(117, 21)
        Me.checkerVAT.TabIndex = 18
        Me.checkerVAT.Text = "Bao gồm VAT"
        Me.checkerVAT.UseVisualStyleBackColor = True
        '
        'txtVATsp
        '
        Me.txtVATsp.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVATsp.Location = New System.Drawing.Point(191, 68)
        Me.txtVATsp.Name = "txtVATsp"
        Me.txtVATsp.Size = New System.Drawing.Size(46, 29)
        Me.txtVATsp.TabIndex = 19
        Me.txtVATsp.Text = "0%"
        Me.txtVATsp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtVATsp.Visible = False
        '
        'txtQuantity
        '
        Me.txtQuantity.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtQuantity.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(200, 60)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(86, 29)
        Me.txtQuantity.TabIndex = 26
        Me.txtQuantity.Text = "0"
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(24, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Đơn giá / hàng:"
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtUnitPrice.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnitPrice.Location = New System.Drawing.Point(140, 33)
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Size = New System.Drawing.Size(97, 29)
        Me.txtUnitPrice.TabIndex = 17
        Me.txtUnitPrice.Text = "0"
        Me.txtUnitPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxTiente
        '
        Me.CheckBoxTiente.AutoSize = True
        Me.CheckBoxTiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTiente.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CheckBoxTiente.Location = New System.Drawing.Point(38, 97)
        Me.CheckBoxTiente.Name = "CheckBoxTiente"
        Me.CheckBoxTiente.Size = New System.Drawing.Size(270, 28)
        Me.CheckBoxTiente.TabIndex = 30
        Me.CheckBoxTiente.Text = "Cập nhật lại giá sản phẩm"
        Me.CheckBoxTiente.UseVisualStyleBackColor = True
        '
        'GroupBoxTiente
        '
        Me.GroupBoxTiente.Controls.Add(Me.Label7)
        Me.GroupBoxTiente.Controls.Add(Me.txtUnitPrice)
        Me.GroupBoxTiente.Controls.Add(Me.checkerVAT)
        Me.GroupBoxTiente.Controls.Add(Me.txtVATsp)
        Me.GroupBoxTiente.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTiente.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBoxTiente.Location = New System.Drawing.Point(38, 130)
        Me.GroupBoxTiente.Name = "GroupBoxTiente"
        Me.GroupBoxTiente.Size = New System.Drawing.Size(269, 104)
        Me.GroupBoxTiente.TabIndex = 29
        Me.GroupBoxTiente.TabStop = False
        Me.GroupBoxTiente.Text = "Thông tin tiền tệ"
        Me.GroupBoxTiente.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(43, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 25)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "HÀNG HÓA NHẬP VÀO"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(138, 240)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(50, 50)
        Me.btnAdd.TabIndex = 27
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(131, 303)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Thêm"
        '
        'frmItemStockIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(342, 345)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.CheckBoxTiente)
        Me.Controls.Add(Me.GroupBoxTiente)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmItemStockIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thêm kho hàng"
        Me.GroupBoxTiente.ResumeLayout(False)
        Me.GroupBoxTiente.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents checkerVAT As System.Windows.Forms.CheckBox
    Friend WithEvents txtVATsp As System.Windows.Forms.TextBox
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtUnitPrice As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxTiente As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxTiente As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
