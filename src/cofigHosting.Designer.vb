<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cofigHosting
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
        Me.txtKhac = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHotline = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnAddInfor = New System.Windows.Forms.Button()
        Me.grUser = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtZalo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtKhac
        '
        Me.txtKhac.Location = New System.Drawing.Point(169, 258)
        Me.txtKhac.Name = "txtKhac"
        Me.txtKhac.Size = New System.Drawing.Size(292, 79)
        Me.txtKhac.TabIndex = 51
        Me.txtKhac.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 22)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Tên cửa hàng:"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(169, 113)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(292, 29)
        Me.txtAddress.TabIndex = 48
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(75, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 22)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "Địa chỉ:"
        '
        'txtHotline
        '
        Me.txtHotline.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtHotline.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHotline.Location = New System.Drawing.Point(169, 187)
        Me.txtHotline.Name = "txtHotline"
        Me.txtHotline.Size = New System.Drawing.Size(292, 29)
        Me.txtHotline.TabIndex = 50
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(95, 258)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 22)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Khác:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(71, 190)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 22)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Hotline:"
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(169, 150)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(292, 29)
        Me.txtWebsite.TabIndex = 49
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(169, 76)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(292, 29)
        Me.txtName.TabIndex = 47
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(63, 153)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 22)
        Me.Label7.TabIndex = 45
        Me.Label7.Text = "Website:"
        '
        'btnAddInfor
        '
        Me.btnAddInfor.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddInfor.ForeColor = System.Drawing.Color.LightSeaGreen
        Me.btnAddInfor.Location = New System.Drawing.Point(233, 348)
        Me.btnAddInfor.Name = "btnAddInfor"
        Me.btnAddInfor.Size = New System.Drawing.Size(228, 38)
        Me.btnAddInfor.TabIndex = 52
        Me.btnAddInfor.Text = "Cập nhật thông tin"
        Me.btnAddInfor.UseVisualStyleBackColor = True
        '
        'grUser
        '
        Me.grUser.Controls.Add(Me.Button1)
        Me.grUser.Controls.Add(Me.txtAddress)
        Me.grUser.Controls.Add(Me.Label7)
        Me.grUser.Controls.Add(Me.btnAddInfor)
        Me.grUser.Controls.Add(Me.txtName)
        Me.grUser.Controls.Add(Me.txtKhac)
        Me.grUser.Controls.Add(Me.txtWebsite)
        Me.grUser.Controls.Add(Me.Label8)
        Me.grUser.Controls.Add(Me.Label1)
        Me.grUser.Controls.Add(Me.Label3)
        Me.grUser.Controls.Add(Me.Label9)
        Me.grUser.Controls.Add(Me.Label5)
        Me.grUser.Controls.Add(Me.Label6)
        Me.grUser.Controls.Add(Me.Label4)
        Me.grUser.Controls.Add(Me.txtZalo)
        Me.grUser.Controls.Add(Me.txtHotline)
        Me.grUser.Location = New System.Drawing.Point(12, 12)
        Me.grUser.Name = "grUser"
        Me.grUser.Size = New System.Drawing.Size(491, 397)
        Me.grUser.TabIndex = 54
        Me.grUser.TabStop = False
        Me.grUser.Text = "Thông tin người sử dụng"
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(49, 367)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Kích hoạt"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label8.Location = New System.Drawing.Point(79, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(324, 31)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "THÔNG TIN CỬA HÀNG"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(6, 336)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(158, 22)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "Đang chờ duyệt ..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(107, 412)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(230, 22)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Hotline/Zalo: 0123 456 789"
        '
        'txtZalo
        '
        Me.txtZalo.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtZalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZalo.Location = New System.Drawing.Point(169, 222)
        Me.txtZalo.Name = "txtZalo"
        Me.txtZalo.Size = New System.Drawing.Size(292, 29)
        Me.txtZalo.TabIndex = 50
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(71, 225)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 22)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Zalo:"
        '
        'cofigHosting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 448)
        Me.Controls.Add(Me.grUser)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "cofigHosting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "cofigHosting"
        Me.grUser.ResumeLayout(False)
        Me.grUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtKhac As RichTextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtHotline As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtWebsite As TextBox
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents btnAddInfor As Button
    Friend WithEvents grUser As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtZalo As TextBox
End Class
