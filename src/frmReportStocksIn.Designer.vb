<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportStocksIn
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportStocksIn))
        Me.btnXuatExcel = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblSumMuaVAT = New System.Windows.Forms.Label()
        Me.lblSumNhap = New System.Windows.Forms.Label()
        Me.lblSumVAT = New System.Windows.Forms.Label()
        Me.lblSumMua = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.DDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonGia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlNhap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TienVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tongcongtien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thanhtien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StocksInNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckDel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MoTaThem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDel = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ItemQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkMonthly = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.chkDaily = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4.SuspendLayout()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnXuatExcel
        '
        Me.btnXuatExcel.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnXuatExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnXuatExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnXuatExcel.FlatAppearance.BorderSize = 0
        Me.btnXuatExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnXuatExcel.Location = New System.Drawing.Point(1204, 590)
        Me.btnXuatExcel.Name = "btnXuatExcel"
        Me.btnXuatExcel.Size = New System.Drawing.Size(50, 50)
        Me.btnXuatExcel.TabIndex = 55
        Me.btnXuatExcel.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button1.Location = New System.Drawing.Point(1063, 606)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 33)
        Me.Button1.TabIndex = 54
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(30, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(294, 29)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "LỊCH SỬ NHẬP HÀNG"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label24.Location = New System.Drawing.Point(1183, 643)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 21)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Xuất Excel"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.lblSumMuaVAT)
        Me.Panel4.Controls.Add(Me.lblSumNhap)
        Me.Panel4.Controls.Add(Me.lblSumVAT)
        Me.Panel4.Controls.Add(Me.lblSumMua)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.ForeColor = System.Drawing.Color.White
        Me.Panel4.Location = New System.Drawing.Point(385, 588)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(664, 78)
        Me.Panel4.TabIndex = 52
        '
        'lblSumMuaVAT
        '
        Me.lblSumMuaVAT.AutoSize = True
        Me.lblSumMuaVAT.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumMuaVAT.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSumMuaVAT.Location = New System.Drawing.Point(490, 45)
        Me.lblSumMuaVAT.Name = "lblSumMuaVAT"
        Me.lblSumMuaVAT.Size = New System.Drawing.Size(20, 22)
        Me.lblSumMuaVAT.TabIndex = 0
        Me.lblSumMuaVAT.Text = "0"
        '
        'lblSumNhap
        '
        Me.lblSumNhap.AutoSize = True
        Me.lblSumNhap.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumNhap.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSumNhap.Location = New System.Drawing.Point(490, 15)
        Me.lblSumNhap.Name = "lblSumNhap"
        Me.lblSumNhap.Size = New System.Drawing.Size(20, 22)
        Me.lblSumNhap.TabIndex = 0
        Me.lblSumNhap.Text = "0"
        '
        'lblSumVAT
        '
        Me.lblSumVAT.AutoSize = True
        Me.lblSumVAT.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumVAT.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSumVAT.Location = New System.Drawing.Point(183, 15)
        Me.lblSumVAT.Name = "lblSumVAT"
        Me.lblSumVAT.Size = New System.Drawing.Size(20, 22)
        Me.lblSumVAT.TabIndex = 0
        Me.lblSumVAT.Text = "0"
        '
        'lblSumMua
        '
        Me.lblSumMua.AutoSize = True
        Me.lblSumMua.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumMua.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSumMua.Location = New System.Drawing.Point(182, 45)
        Me.lblSumMua.Name = "lblSumMua"
        Me.lblSumMua.Size = New System.Drawing.Size(20, 22)
        Me.lblSumMua.TabIndex = 0
        Me.lblSumMua.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(353, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 22)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Tổng tiền chi:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(5, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 22)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Tổng tiền  VAT:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(5, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(175, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tổng tiền (No VAT):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(353, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 22)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Tổng SL nhập:"
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FloralWhite
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.BackgroundColor = System.Drawing.Color.White
        Me.dgw.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgw.ColumnHeadersHeight = 50
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DDate, Me.ProdName, Me.DonGia, Me.VAT, Me.SlNhap, Me.TienVAT, Me.Tongcongtien, Me.Thanhtien, Me.StocksInNo, Me.ItemNo, Me.CurrentPrice, Me.CheckDel, Me.MoTaThem, Me.btnDel, Me.ItemQuantity})
        Me.dgw.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgw.EnableHeadersVisualStyles = False
        Me.dgw.GridColor = System.Drawing.Color.DeepSkyBlue
        Me.dgw.Location = New System.Drawing.Point(0, 0)
        Me.dgw.MultiSelect = False
        Me.dgw.Name = "dgw"
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgw.RowHeadersVisible = False
        Me.dgw.RowHeadersWidth = 25
        Me.dgw.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgw.RowTemplate.Height = 25
        Me.dgw.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgw.Size = New System.Drawing.Size(1350, 526)
        Me.dgw.TabIndex = 42
        '
        'DDate
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.Format = "G"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DDate.DefaultCellStyle = DataGridViewCellStyle16
        Me.DDate.FillWeight = 200.0!
        Me.DDate.HeaderText = "Ngày"
        Me.DDate.Name = "DDate"
        Me.DDate.ReadOnly = True
        Me.DDate.Width = 200
        '
        'ProdName
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ProdName.DefaultCellStyle = DataGridViewCellStyle4
        Me.ProdName.FillWeight = 200.0!
        Me.ProdName.HeaderText = "Tên SP"
        Me.ProdName.Name = "ProdName"
        Me.ProdName.ReadOnly = True
        Me.ProdName.ToolTipText = "Tên sản phẩm"
        Me.ProdName.Width = 200
        '
        'DonGia
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "#,##"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.DonGia.DefaultCellStyle = DataGridViewCellStyle5
        Me.DonGia.FillWeight = 150.0!
        Me.DonGia.HeaderText = "Đơn giá nhập"
        Me.DonGia.Name = "DonGia"
        Me.DonGia.ReadOnly = True
        Me.DonGia.Width = 150
        '
        'VAT
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.VAT.DefaultCellStyle = DataGridViewCellStyle7
        Me.VAT.HeaderText = "VAT (%)"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        '
        'SlNhap
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SlNhap.DefaultCellStyle = DataGridViewCellStyle8
        Me.SlNhap.FillWeight = 80.0!
        Me.SlNhap.HeaderText = "SL nhập"
        Me.SlNhap.Name = "SlNhap"
        Me.SlNhap.ReadOnly = True
        Me.SlNhap.Width = 80
        '
        'TienVAT
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "#,##"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.TienVAT.DefaultCellStyle = DataGridViewCellStyle9
        Me.TienVAT.FillWeight = 170.0!
        Me.TienVAT.HeaderText = "Tiền VAT"
        Me.TienVAT.Name = "TienVAT"
        Me.TienVAT.ReadOnly = True
        Me.TienVAT.Width = 170
        '
        'Tongcongtien
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "#,##"
        DataGridViewCellStyle10.NullValue = Nothing
        Me.Tongcongtien.DefaultCellStyle = DataGridViewCellStyle10
        Me.Tongcongtien.FillWeight = 180.0!
        Me.Tongcongtien.HeaderText = "Tổng cộng"
        Me.Tongcongtien.Name = "Tongcongtien"
        Me.Tongcongtien.ReadOnly = True
        Me.Tongcongtien.Width = 180
        '
        'Thanhtien
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "#,##"
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Thanhtien.DefaultCellStyle = DataGridViewCellStyle11
        Me.Thanhtien.FillWeight = 180.0!
        Me.Thanhtien.HeaderText = "Thành tiền"
        Me.Thanhtien.Name = "Thanhtien"
        Me.Thanhtien.ReadOnly = True
        Me.Thanhtien.Width = 180
        '
        'StocksInNo
        '
        Me.StocksInNo.FillWeight = 120.0!
        Me.StocksInNo.HeaderText = "StocksInNo"
        Me.StocksInNo.Name = "StocksInNo"
        Me.StocksInNo.ReadOnly = True
        Me.StocksInNo.Visible = False
        Me.StocksInNo.Width = 120
        '
        'ItemNo
        '
        Me.ItemNo.HeaderText = "ItemNo"
        Me.ItemNo.Name = "ItemNo"
        Me.ItemNo.ReadOnly = True
        Me.ItemNo.Visible = False
        '
        'CurrentPrice
        '
        Me.CurrentPrice.HeaderText = "CurrentPrice"
        Me.CurrentPrice.Name = "CurrentPrice"
        Me.CurrentPrice.ReadOnly = True
        Me.CurrentPrice.Visible = False
        '
        'CheckDel
        '
        Me.CheckDel.HeaderText = "CheckDel"
        Me.CheckDel.Name = "CheckDel"
        Me.CheckDel.ReadOnly = True
        Me.CheckDel.Visible = False
        '
        'MoTaThem
        '
        Me.MoTaThem.HeaderText = "MoTaThem"
        Me.MoTaThem.Name = "MoTaThem"
        Me.MoTaThem.ReadOnly = True
        Me.MoTaThem.Visible = False
        '
        'btnDel
        '
        Me.btnDel.FillWeight = 60.0!
        Me.btnDel.HeaderText = "Xóa"
        Me.btnDel.Image = CType(resources.GetObject("btnDel.Image"), System.Drawing.Image)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.ReadOnly = True
        Me.btnDel.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btnDel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.btnDel.Width = 60
        '
        'ItemQuantity
        '
        Me.ItemQuantity.HeaderText = "ItemQuantity"
        Me.ItemQuantity.Name = "ItemQuantity"
        Me.ItemQuantity.ReadOnly = True
        Me.ItemQuantity.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.dgw)
        Me.Panel3.Location = New System.Drawing.Point(-4, 57)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1350, 526)
        Me.Panel3.TabIndex = 50
        '
        'chkMonthly
        '
        Me.chkMonthly.AutoSize = True
        Me.chkMonthly.Checked = True
        Me.chkMonthly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonthly.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonthly.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkMonthly.Location = New System.Drawing.Point(973, 21)
        Me.chkMonthly.Name = "chkMonthly"
        Me.chkMonthly.Size = New System.Drawing.Size(76, 25)
        Me.chkMonthly.TabIndex = 64
        Me.chkMonthly.Text = "Tháng"
        Me.chkMonthly.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(1201, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 35)
        Me.Button3.TabIndex = 62
        Me.Button3.UseVisualStyleBackColor = False
        '
        'chkDaily
        '
        Me.chkDaily.AutoSize = True
        Me.chkDaily.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDaily.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.chkDaily.Location = New System.Drawing.Point(899, 21)
        Me.chkDaily.Name = "chkDaily"
        Me.chkDaily.Size = New System.Drawing.Size(68, 25)
        Me.chkDaily.TabIndex = 63
        Me.chkDaily.Text = "Ngày"
        Me.chkDaily.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(1063, 19)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(123, 29)
        Me.DateTimePicker1.TabIndex = 61
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Location = New System.Drawing.Point(1258, 16)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(40, 35)
        Me.btnRefresh.TabIndex = 60
        Me.btnRefresh.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(480, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(393, 29)
        Me.TextBox1.TabIndex = 59
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(359, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 24)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Tìm kiếm :"
        '
        'frmReportStocksIn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(1347, 673)
        Me.Controls.Add(Me.chkMonthly)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.chkDaily)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnXuatExcel)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReportStocksIn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Báo cáo nhập"
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnXuatExcel As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lblSumMuaVAT As Label
    Friend WithEvents lblSumNhap As Label
    Friend WithEvents lblSumVAT As Label
    Friend WithEvents lblSumMua As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents dgw As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DDate As DataGridViewTextBoxColumn
    Friend WithEvents ProdName As DataGridViewTextBoxColumn
    Friend WithEvents DonGia As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents SlNhap As DataGridViewTextBoxColumn
    Friend WithEvents TienVAT As DataGridViewTextBoxColumn
    Friend WithEvents Tongcongtien As DataGridViewTextBoxColumn
    Friend WithEvents Thanhtien As DataGridViewTextBoxColumn
    Friend WithEvents StocksInNo As DataGridViewTextBoxColumn
    Friend WithEvents ItemNo As DataGridViewTextBoxColumn
    Friend WithEvents CurrentPrice As DataGridViewTextBoxColumn
    Friend WithEvents CheckDel As DataGridViewTextBoxColumn
    Friend WithEvents MoTaThem As DataGridViewTextBoxColumn
    Friend WithEvents btnDel As DataGridViewImageColumn
    Friend WithEvents ItemQuantity As DataGridViewTextBoxColumn
    Friend WithEvents chkMonthly As CheckBox
    Friend WithEvents Button3 As Button
    Friend WithEvents chkDaily As CheckBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents btnRefresh As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label2 As Label
End Class
