<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaff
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStaff))
        Me.cbLoaiHd = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dtpNgayNghi = New System.Windows.Forms.DateTimePicker()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CkThanhtoan = New System.Windows.Forms.CheckBox()
        Me.txtCongviec = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtTKNH = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RdNam = New System.Windows.Forms.RadioButton()
        Me.RdNu = New System.Windows.Forms.RadioButton()
        Me.cbTrinhdo = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtNhNguoi = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtNganHang = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dtpNgayLam = New System.Windows.Forms.DateTimePicker()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.dtpNgayCMND = New System.Windows.Forms.DateTimePicker()
        Me.dtpNgaySinh = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtChuyenNganh = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.txtFullname = New System.Windows.Forms.TextBox()
        Me.txtCMND = New System.Windows.Forms.TextBox()
        Me.txtAddressCutru = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.btnXoaNv = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnXuatExcel = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtStaffID = New System.Windows.Forms.TextBox()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbLoaiHd
        '
        Me.cbLoaiHd.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbLoaiHd.FormattingEnabled = True
        Me.cbLoaiHd.Items.AddRange(New Object() {"Không thời hạn", "Có thời hạn", "Thử việc"})
        Me.cbLoaiHd.Location = New System.Drawing.Point(137, 28)
        Me.cbLoaiHd.Name = "cbLoaiHd"
        Me.cbLoaiHd.Size = New System.Drawing.Size(269, 29)
        Me.cbLoaiHd.TabIndex = 34
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label19.Location = New System.Drawing.Point(3, 32)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 22)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Loại hợp đồng"
        '
        'dtpNgayNghi
        '
        Me.dtpNgayNghi.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgayNghi.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgayNghi.Location = New System.Drawing.Point(303, 63)
        Me.dtpNgayNghi.Name = "dtpNgayNghi"
        Me.dtpNgayNghi.Size = New System.Drawing.Size(103, 29)
        Me.dtpNgayNghi.TabIndex = 30
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label17.Location = New System.Drawing.Point(222, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 22)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Kết thúc"
        '
        'CkThanhtoan
        '
        Me.CkThanhtoan.AutoSize = True
        Me.CkThanhtoan.Checked = True
        Me.CkThanhtoan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkThanhtoan.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkThanhtoan.ForeColor = System.Drawing.Color.White
        Me.CkThanhtoan.Location = New System.Drawing.Point(469, 147)
        Me.CkThanhtoan.Name = "CkThanhtoan"
        Me.CkThanhtoan.Size = New System.Drawing.Size(213, 26)
        Me.CkThanhtoan.TabIndex = 72
        Me.CkThanhtoan.Text = "Thanh toán ngân hàng"
        Me.CkThanhtoan.UseVisualStyleBackColor = True
        '
        'txtCongviec
        '
        Me.txtCongviec.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtCongviec.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCongviec.Location = New System.Drawing.Point(115, 98)
        Me.txtCongviec.Multiline = True
        Me.txtCongviec.Name = "txtCongviec"
        Me.txtCongviec.Size = New System.Drawing.Size(291, 37)
        Me.txtCongviec.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label20.Location = New System.Drawing.Point(20, 108)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(91, 22)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Công việc"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label21.Location = New System.Drawing.Point(19, 29)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(138, 22)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "STK ngân hàng"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label22.Location = New System.Drawing.Point(8, 60)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(149, 22)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Người thụ hưởng"
        '
        'txtTKNH
        '
        Me.txtTKNH.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtTKNH.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTKNH.Location = New System.Drawing.Point(168, 27)
        Me.txtTKNH.Name = "txtTKNH"
        Me.txtTKNH.Size = New System.Drawing.Size(205, 29)
        Me.txtTKNH.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RdNam)
        Me.GroupBox3.Controls.Add(Me.RdNu)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(662, 51)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(156, 50)
        Me.GroupBox3.TabIndex = 73
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Giới tính"
        '
        'RdNam
        '
        Me.RdNam.AutoSize = True
        Me.RdNam.Checked = True
        Me.RdNam.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNam.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RdNam.Location = New System.Drawing.Point(19, 19)
        Me.RdNam.Name = "RdNam"
        Me.RdNam.Size = New System.Drawing.Size(59, 23)
        Me.RdNam.TabIndex = 31
        Me.RdNam.TabStop = True
        Me.RdNam.Text = "Nam"
        Me.RdNam.UseVisualStyleBackColor = True
        '
        'RdNu
        '
        Me.RdNu.AutoSize = True
        Me.RdNu.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdNu.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RdNu.Location = New System.Drawing.Point(92, 20)
        Me.RdNu.Name = "RdNu"
        Me.RdNu.Size = New System.Drawing.Size(49, 23)
        Me.RdNu.TabIndex = 31
        Me.RdNu.Text = "Nữ"
        Me.RdNu.UseVisualStyleBackColor = True
        '
        'cbTrinhdo
        '
        Me.cbTrinhdo.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTrinhdo.FormattingEnabled = True
        Me.cbTrinhdo.Items.AddRange(New Object() {"Đại học", "Cao đẳng", "Trung cấp", "12/12", "Không xác định"})
        Me.cbTrinhdo.Location = New System.Drawing.Point(181, 170)
        Me.cbTrinhdo.Name = "cbTrinhdo"
        Me.cbTrinhdo.Size = New System.Drawing.Size(264, 29)
        Me.cbTrinhdo.TabIndex = 71
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtNhNguoi)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtTKNH)
        Me.GroupBox2.Controls.Add(Me.txtNganHang)
        Me.GroupBox2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(471, 177)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(404, 127)
        Me.GroupBox2.TabIndex = 70
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Thanh toán ngân hàng"
        '
        'txtNhNguoi
        '
        Me.txtNhNguoi.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtNhNguoi.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNhNguoi.Location = New System.Drawing.Point(168, 60)
        Me.txtNhNguoi.Name = "txtNhNguoi"
        Me.txtNhNguoi.Size = New System.Drawing.Size(205, 29)
        Me.txtNhNguoi.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label23.Location = New System.Drawing.Point(25, 94)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(132, 22)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Tên ngân hàng"
        '
        'txtNganHang
        '
        Me.txtNganHang.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtNganHang.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNganHang.Location = New System.Drawing.Point(168, 94)
        Me.txtNganHang.Name = "txtNganHang"
        Me.txtNganHang.Size = New System.Drawing.Size(205, 29)
        Me.txtNganHang.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbLoaiHd)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.dtpNgayLam)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.dtpNgayNghi)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtCongviec)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GroupBox1.Location = New System.Drawing.Point(47, 320)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(452, 155)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Thông tin hợp đồng"
        '
        'dtpNgayLam
        '
        Me.dtpNgayLam.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgayLam.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgayLam.Location = New System.Drawing.Point(88, 63)
        Me.dtpNgayLam.Name = "dtpNgayLam"
        Me.dtpNgayLam.Size = New System.Drawing.Size(103, 29)
        Me.dtpNgayLam.TabIndex = 30
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label16.Location = New System.Drawing.Point(8, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 22)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Bắt đầu"
        '
        'dtpNgayCMND
        '
        Me.dtpNgayCMND.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgayCMND.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgayCMND.Location = New System.Drawing.Point(546, 107)
        Me.dtpNgayCMND.Name = "dtpNgayCMND"
        Me.dtpNgayCMND.Size = New System.Drawing.Size(103, 29)
        Me.dtpNgayCMND.TabIndex = 67
        '
        'dtpNgaySinh
        '
        Me.dtpNgaySinh.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNgaySinh.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNgaySinh.Location = New System.Drawing.Point(547, 74)
        Me.dtpNgaySinh.Name = "dtpNgaySinh"
        Me.dtpNgaySinh.Size = New System.Drawing.Size(103, 29)
        Me.dtpNgaySinh.TabIndex = 68
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(532, 458)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Thêm"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label24.Location = New System.Drawing.Point(723, 371)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 17)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "Xuất hợp đồng"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(592, 370)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 17)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "All nhân viên"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(321, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 25)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "THÔNG TIN NHÂN VIÊN"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(755, 458)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 17)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Lưu"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.FlatAppearance.BorderSize = 0
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(746, 405)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(50, 50)
        Me.btnSave.TabIndex = 58
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(828, 458)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 17)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "Hủy"
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtPhone.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(181, 139)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(264, 29)
        Me.txtPhone.TabIndex = 52
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(678, 458)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 17)
        Me.Label8.TabIndex = 65
        Me.Label8.Text = "Sửa"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(610, 458)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 17)
        Me.Label9.TabIndex = 66
        Me.Label9.Text = "Xóa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(78, 140)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 22)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Điện thoại"
        '
        'txtChuyenNganh
        '
        Me.txtChuyenNganh.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtChuyenNganh.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChuyenNganh.Location = New System.Drawing.Point(181, 201)
        Me.txtChuyenNganh.Name = "txtChuyenNganh"
        Me.txtChuyenNganh.Size = New System.Drawing.Size(264, 29)
        Me.txtChuyenNganh.TabIndex = 51
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.FlatAppearance.BorderSize = 0
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(820, 405)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(50, 50)
        Me.btnCancel.TabIndex = 59
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnUpdate.FlatAppearance.BorderSize = 0
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUpdate.Location = New System.Drawing.Point(669, 405)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(50, 50)
        Me.btnUpdate.TabIndex = 55
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'txtFullname
        '
        Me.txtFullname.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtFullname.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullname.Location = New System.Drawing.Point(181, 77)
        Me.txtFullname.Name = "txtFullname"
        Me.txtFullname.Size = New System.Drawing.Size(264, 29)
        Me.txtFullname.TabIndex = 47
        '
        'txtCMND
        '
        Me.txtCMND.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtCMND.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMND.Location = New System.Drawing.Point(181, 108)
        Me.txtCMND.Name = "txtCMND"
        Me.txtCMND.Size = New System.Drawing.Size(264, 29)
        Me.txtCMND.TabIndex = 50
        '
        'txtAddressCutru
        '
        Me.txtAddressCutru.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtAddressCutru.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddressCutru.Location = New System.Drawing.Point(181, 271)
        Me.txtAddressCutru.Multiline = True
        Me.txtAddressCutru.Name = "txtAddressCutru"
        Me.txtAddressCutru.Size = New System.Drawing.Size(264, 37)
        Me.txtAddressCutru.TabIndex = 49
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtAddress.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(181, 232)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(264, 37)
        Me.txtAddress.TabIndex = 48
        '
        'btnXoaNv
        '
        Me.btnXoaNv.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnXoaNv.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnXoaNv.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnXoaNv.FlatAppearance.BorderSize = 0
        Me.btnXoaNv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXoaNv.Location = New System.Drawing.Point(601, 405)
        Me.btnXoaNv.Name = "btnXoaNv"
        Me.btnXoaNv.Size = New System.Drawing.Size(50, 50)
        Me.btnXoaNv.TabIndex = 53
        Me.btnXoaNv.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(108, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 22)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Họ tên"
        '
        'btnXuatExcel
        '
        Me.btnXuatExcel.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnXuatExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnXuatExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnXuatExcel.FlatAppearance.BorderSize = 0
        Me.btnXuatExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXuatExcel.Location = New System.Drawing.Point(748, 318)
        Me.btnXuatExcel.Name = "btnXuatExcel"
        Me.btnXuatExcel.Size = New System.Drawing.Size(50, 50)
        Me.btnXuatExcel.TabIndex = 56
        Me.btnXuatExcel.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Location = New System.Drawing.Point(612, 318)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(50, 50)
        Me.btnSearch.TabIndex = 57
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label15.Location = New System.Drawing.Point(45, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(127, 22)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Chuyên ngành"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Location = New System.Drawing.Point(527, 405)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(50, 50)
        Me.btnAdd.TabIndex = 54
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(92, 170)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 22)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Trình độ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(471, 111)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 19)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Cấp ngày"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(18, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 22)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "CMND/CCCD số"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label18.Location = New System.Drawing.Point(108, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 22)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Cư trú"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(451, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 22)
        Me.Label6.TabIndex = 37
        Me.Label6.Text = "Ngày sinh"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(68, 238)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 22)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Thường trú"
        '
        'txtStaffID
        '
        Me.txtStaffID.BackColor = System.Drawing.SystemColors.HighlightText
        Me.txtStaffID.Location = New System.Drawing.Point(360, 57)
        Me.txtStaffID.Name = "txtStaffID"
        Me.txtStaffID.Size = New System.Drawing.Size(61, 20)
        Me.txtStaffID.TabIndex = 36
        '
        'frmStaff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(892, 496)
        Me.Controls.Add(Me.CkThanhtoan)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cbTrinhdo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dtpNgayCMND)
        Me.Controls.Add(Me.dtpNgaySinh)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtChuyenNganh)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.txtFullname)
        Me.Controls.Add(Me.txtCMND)
        Me.Controls.Add(Me.txtAddressCutru)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.btnXoaNv)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnXuatExcel)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtStaffID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStaff"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thông tin nhân viên"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cbLoaiHd As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents dtpNgayNghi As DateTimePicker
    Friend WithEvents Label17 As Label
    Friend WithEvents CkThanhtoan As CheckBox
    Friend WithEvents txtCongviec As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents txtTKNH As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RdNam As RadioButton
    Friend WithEvents RdNu As RadioButton
    Friend WithEvents cbTrinhdo As ComboBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtNhNguoi As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtNganHang As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents dtpNgayLam As DateTimePicker
    Friend WithEvents Label16 As Label
    Friend WithEvents dtpNgayCMND As DateTimePicker
    Friend WithEvents dtpNgaySinh As DateTimePicker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents btnSave As Button
    Friend WithEvents Label13 As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtChuyenNganh As TextBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents txtFullname As TextBox
    Friend WithEvents txtCMND As TextBox
    Friend WithEvents txtAddressCutru As TextBox
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents btnXoaNv As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents btnXuatExcel As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents btnAdd As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtStaffID As TextBox
End Class
