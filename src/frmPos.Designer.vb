<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOS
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOS))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.lblDoctienbangchu = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnAddDonHang = New System.Windows.Forms.Button()
        Me.lblXNTT = New System.Windows.Forms.Label()
        Me.lblCast = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.lbltenkh = New System.Windows.Forms.Label()
        Me.lbldate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblInvoiceNo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblTotalCost = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnNewTransacation = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GiamGia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Del = New System.Windows.Forms.DataGridViewImageColumn()
        Me.GetItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ckGop = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dvt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.btnSearchKhachHang = New System.Windows.Forms.Button()
        Me.btnAddKhachHang = New System.Windows.Forms.Button()
        Me.lblCustomerNo = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnDiscount = New System.Windows.Forms.Button()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.btnPayment = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblIdNameUser = New System.Windows.Forms.Label()
        Me.lblSearchHangHoa = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmbDvt = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ckGopTinh = New System.Windows.Forms.CheckBox()
        Me.txtGoptinh = New System.Windows.Forms.TextBox()
        Me.txtItemGiaBan = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbltemCode = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.txtGiamGiaSp = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.checkerDiscount = New System.Windows.Forms.CheckBox()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSearchGiaBan = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.HighlightText
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.TextBox1.Location = New System.Drawing.Point(1365, 8)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 13)
        Me.TextBox1.TabIndex = 7
        '
        'lblDoctienbangchu
        '
        Me.lblDoctienbangchu.AutoSize = True
        Me.lblDoctienbangchu.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoctienbangchu.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDoctienbangchu.Location = New System.Drawing.Point(7, 61)
        Me.lblDoctienbangchu.Name = "lblDoctienbangchu"
        Me.lblDoctienbangchu.Size = New System.Drawing.Size(109, 15)
        Me.lblDoctienbangchu.TabIndex = 28
        Me.lblDoctienbangchu.Text = "(Số tiền bằng chữ)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(9, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 22)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Tổng tiền:"
        '
        'btnAddDonHang
        '
        Me.btnAddDonHang.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnAddDonHang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddDonHang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddDonHang.FlatAppearance.BorderSize = 0
        Me.btnAddDonHang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddDonHang.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddDonHang.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAddDonHang.Location = New System.Drawing.Point(662, 23)
        Me.btnAddDonHang.Name = "btnAddDonHang"
        Me.btnAddDonHang.Size = New System.Drawing.Size(50, 40)
        Me.btnAddDonHang.TabIndex = 6
        Me.btnAddDonHang.UseVisualStyleBackColor = False
        '
        'lblXNTT
        '
        Me.lblXNTT.AutoSize = True
        Me.lblXNTT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXNTT.ForeColor = System.Drawing.Color.Chartreuse
        Me.lblXNTT.Location = New System.Drawing.Point(153, 248)
        Me.lblXNTT.Name = "lblXNTT"
        Me.lblXNTT.Size = New System.Drawing.Size(177, 20)
        Me.lblXNTT.TabIndex = 35
        Me.lblXNTT.Text = "Xác nhận thanh toán"
        Me.lblXNTT.Visible = False
        '
        'lblCast
        '
        Me.lblCast.AutoSize = True
        Me.lblCast.Location = New System.Drawing.Point(20, 35)
        Me.lblCast.Name = "lblCast"
        Me.lblCast.Size = New System.Drawing.Size(13, 13)
        Me.lblCast.TabIndex = 34
        Me.lblCast.Text = "0"
        Me.lblCast.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Button3.Location = New System.Drawing.Point(201, 43)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(90, 85)
        Me.Button3.TabIndex = 30
        Me.Button3.UseVisualStyleBackColor = False
        '
        'lbltenkh
        '
        Me.lbltenkh.AutoSize = True
        Me.lbltenkh.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltenkh.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbltenkh.Location = New System.Drawing.Point(8, 58)
        Me.lbltenkh.Name = "lbltenkh"
        Me.lbltenkh.Size = New System.Drawing.Size(113, 22)
        Me.lbltenkh.TabIndex = 21
        Me.lbltenkh.Text = "Khách hàng:"
        '
        'lbldate
        '
        Me.lbldate.AutoSize = True
        Me.lbldate.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldate.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbldate.Location = New System.Drawing.Point(132, 15)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(100, 22)
        Me.lbldate.TabIndex = 16
        Me.lbldate.Text = "25/04/2022"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(231, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 22)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(4, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 22)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Thời gian tạo:"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTime.Location = New System.Drawing.Point(247, 15)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(52, 22)
        Me.lblTime.TabIndex = 18
        Me.lblTime.Text = "Time"
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.AutoSize = True
        Me.lblInvoiceNo.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvoiceNo.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblInvoiceNo.Location = New System.Drawing.Point(141, 20)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.Size(100, 22)
        Me.lblInvoiceNo.TabIndex = 20
        Me.lblInvoiceNo.Text = "100000001"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(11, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 22)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Mã đơn hàng:"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel2.Controls.Add(Me.lblInvoiceNo)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Location = New System.Drawing.Point(721, 59)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(267, 72)
        Me.Panel2.TabIndex = 15
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel6.Controls.Add(Me.lblDoctienbangchu)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.lblTotalCost)
        Me.Panel6.Location = New System.Drawing.Point(990, 204)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(360, 103)
        Me.Panel6.TabIndex = 9
        '
        'lblTotalCost
        '
        Me.lblTotalCost.AutoSize = True
        Me.lblTotalCost.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCost.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblTotalCost.Location = New System.Drawing.Point(102, 26)
        Me.lblTotalCost.Name = "lblTotalCost"
        Me.lblTotalCost.Size = New System.Drawing.Size(45, 22)
        Me.lblTotalCost.TabIndex = 27
        Me.lblTotalCost.Text = "0.00"
        Me.lblTotalCost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(350, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(291, 40)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "TẠO ĐƠN HÀNG"
        '
        'btnNewTransacation
        '
        Me.btnNewTransacation.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnNewTransacation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNewTransacation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewTransacation.FlatAppearance.BorderSize = 0
        Me.btnNewTransacation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNewTransacation.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewTransacation.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnNewTransacation.Location = New System.Drawing.Point(74, 152)
        Me.btnNewTransacation.Name = "btnNewTransacation"
        Me.btnNewTransacation.Size = New System.Drawing.Size(90, 85)
        Me.btnNewTransacation.TabIndex = 31
        Me.btnNewTransacation.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.dgw)
        Me.Panel3.Location = New System.Drawing.Point(6, 135)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(985, 462)
        Me.Panel3.TabIndex = 8
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FloralWhite
        Me.dgw.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.BackgroundColor = System.Drawing.Color.White
        Me.dgw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgw.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSteelBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgw.ColumnHeadersHeight = 42
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemCode, Me.ProdName, Me.Quantity, Me.UnitPrice, Me.GiamGia, Me.VAT, Me.Total, Me.Del, Me.GetItemNo, Me.ckGop, Me.dvt})
        Me.dgw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.dgw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgw.EnableHeadersVisualStyles = False
        Me.dgw.GridColor = System.Drawing.Color.White
        Me.dgw.Location = New System.Drawing.Point(0, 0)
        Me.dgw.MultiSelect = False
        Me.dgw.Name = "dgw"
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DarkSalmon
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgw.RowHeadersVisible = False
        Me.dgw.RowHeadersWidth = 25
        Me.dgw.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgw.RowTemplate.Height = 18
        Me.dgw.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw.Size = New System.Drawing.Size(985, 462)
        Me.dgw.TabIndex = 44
        '
        'ItemCode
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ItemCode.DefaultCellStyle = DataGridViewCellStyle5
        Me.ItemCode.FillWeight = 110.0!
        Me.ItemCode.HeaderText = "Mã SP"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.ReadOnly = True
        Me.ItemCode.Width = 110
        '
        'ProdName
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ProdName.DefaultCellStyle = DataGridViewCellStyle6
        Me.ProdName.FillWeight = 250.0!
        Me.ProdName.HeaderText = "Têm SP"
        Me.ProdName.Name = "ProdName"
        Me.ProdName.ReadOnly = True
        Me.ProdName.Width = 250
        '
        'Quantity
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Quantity.DefaultCellStyle = DataGridViewCellStyle7
        Me.Quantity.FillWeight = 110.0!
        Me.Quantity.HeaderText = "Số lượng"
        Me.Quantity.Name = "Quantity"
        Me.Quantity.ReadOnly = True
        Me.Quantity.Width = 110
        '
        'UnitPrice
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "#,##"
        Me.UnitPrice.DefaultCellStyle = DataGridViewCellStyle8
        Me.UnitPrice.HeaderText = "Giá bán"
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.ReadOnly = True
        '
        'GiamGia
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "#%"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.GiamGia.DefaultCellStyle = DataGridViewCellStyle9
        Me.GiamGia.FillWeight = 80.0!
        Me.GiamGia.HeaderText = "Giảm(%)"
        Me.GiamGia.Name = "GiamGia"
        Me.GiamGia.ReadOnly = True
        Me.GiamGia.Width = 80
        '
        'VAT
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.Format = "#%"
        Me.VAT.DefaultCellStyle = DataGridViewCellStyle10
        Me.VAT.FillWeight = 70.0!
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        Me.VAT.Width = 70
        '
        'Total
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.Format = "#,##"
        Me.Total.DefaultCellStyle = DataGridViewCellStyle11
        Me.Total.FillWeight = 210.0!
        Me.Total.HeaderText = "Tổng tiền"
        Me.Total.Name = "Total"
        Me.Total.ReadOnly = True
        Me.Total.Width = 210
        '
        'Del
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.Red
        DataGridViewCellStyle12.NullValue = CType(resources.GetObject("DataGridViewCellStyle10.NullValue"), Object)
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(5)
        Me.Del.DefaultCellStyle = DataGridViewCellStyle12
        Me.Del.FillWeight = 50.0!
        Me.Del.HeaderText = "Xóa"
        Me.Del.Name = "Del"
        Me.Del.ReadOnly = True
        Me.Del.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Del.Width = 50
        '
        'GetItemNo
        '
        Me.GetItemNo.HeaderText = "ItemNo"
        Me.GetItemNo.Name = "GetItemNo"
        Me.GetItemNo.ReadOnly = True
        Me.GetItemNo.Visible = False
        '
        'ckGop
        '
        Me.ckGop.FillWeight = 60.0!
        Me.ckGop.HeaderText = "ckGop"
        Me.ckGop.Name = "ckGop"
        Me.ckGop.ReadOnly = True
        Me.ckGop.Visible = False
        Me.ckGop.Width = 60
        '
        'dvt
        '
        Me.dvt.HeaderText = "dvt"
        Me.dvt.Name = "dvt"
        Me.dvt.ReadOnly = True
        Me.dvt.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel5.Controls.Add(Me.lbltenkh)
        Me.Panel5.Controls.Add(Me.lbldate)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.lblCustomerName)
        Me.Panel5.Controls.Add(Me.btnSearchKhachHang)
        Me.Panel5.Controls.Add(Me.lblTime)
        Me.Panel5.Controls.Add(Me.btnAddKhachHang)
        Me.Panel5.Controls.Add(Me.lblCustomerNo)
        Me.Panel5.Location = New System.Drawing.Point(990, 59)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(360, 151)
        Me.Panel5.TabIndex = 10
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCustomerName.Location = New System.Drawing.Point(128, 58)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(132, 22)
        Me.lblCustomerName.TabIndex = 22
        Me.lblCustomerName.Text = "Khách vãng lai"
        '
        'btnSearchKhachHang
        '
        Me.btnSearchKhachHang.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnSearchKhachHang.BackgroundImage = CType(resources.GetObject("btnSearchKhachHang.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchKhachHang.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearchKhachHang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchKhachHang.FlatAppearance.BorderSize = 0
        Me.btnSearchKhachHang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchKhachHang.Location = New System.Drawing.Point(145, 107)
        Me.btnSearchKhachHang.Name = "btnSearchKhachHang"
        Me.btnSearchKhachHang.Size = New System.Drawing.Size(32, 23)
        Me.btnSearchKhachHang.TabIndex = 25
        Me.btnSearchKhachHang.UseVisualStyleBackColor = False
        '
        'btnAddKhachHang
        '
        Me.btnAddKhachHang.BackColor = System.Drawing.Color.ForestGreen
        Me.btnAddKhachHang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAddKhachHang.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddKhachHang.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnAddKhachHang.Location = New System.Drawing.Point(11, 102)
        Me.btnAddKhachHang.Name = "btnAddKhachHang"
        Me.btnAddKhachHang.Size = New System.Drawing.Size(127, 33)
        Me.btnAddKhachHang.TabIndex = 24
        Me.btnAddKhachHang.Text = "Tạo khách hàng:"
        Me.btnAddKhachHang.UseVisualStyleBackColor = False
        '
        'lblCustomerNo
        '
        Me.lblCustomerNo.AutoSize = True
        Me.lblCustomerNo.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerNo.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblCustomerNo.Location = New System.Drawing.Point(271, 58)
        Me.lblCustomerNo.Name = "lblCustomerNo"
        Me.lblCustomerNo.Size = New System.Drawing.Size(20, 22)
        Me.lblCustomerNo.TabIndex = 23
        Me.lblCustomerNo.Text = "0"
        Me.lblCustomerNo.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel7.Controls.Add(Me.lblXNTT)
        Me.Panel7.Controls.Add(Me.lblCast)
        Me.Panel7.Controls.Add(Me.Button3)
        Me.Panel7.Controls.Add(Me.btnDiscount)
        Me.Panel7.Controls.Add(Me.lblDiscount)
        Me.Panel7.Controls.Add(Me.btnPayment)
        Me.Panel7.Controls.Add(Me.btnNewTransacation)
        Me.Panel7.Location = New System.Drawing.Point(990, 300)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(360, 297)
        Me.Panel7.TabIndex = 11
        '
        'btnDiscount
        '
        Me.btnDiscount.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnDiscount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDiscount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDiscount.FlatAppearance.BorderSize = 0
        Me.btnDiscount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDiscount.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiscount.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnDiscount.Location = New System.Drawing.Point(74, 43)
        Me.btnDiscount.Name = "btnDiscount"
        Me.btnDiscount.Size = New System.Drawing.Size(90, 85)
        Me.btnDiscount.TabIndex = 30
        Me.btnDiscount.UseVisualStyleBackColor = False
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblDiscount.Location = New System.Drawing.Point(30, 19)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(14, 16)
        Me.lblDiscount.TabIndex = 29
        Me.lblDiscount.Text = "0"
        Me.lblDiscount.Visible = False
        '
        'btnPayment
        '
        Me.btnPayment.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPayment.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPayment.FlatAppearance.BorderSize = 0
        Me.btnPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayment.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayment.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnPayment.Location = New System.Drawing.Point(201, 152)
        Me.btnPayment.Name = "btnPayment"
        Me.btnPayment.Size = New System.Drawing.Size(90, 85)
        Me.btnPayment.TabIndex = 33
        Me.btnPayment.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.lblIdNameUser)
        Me.Panel4.Location = New System.Drawing.Point(990, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(360, 58)
        Me.Panel4.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(5, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 22)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Người dùng:"
        '
        'lblIdNameUser
        '
        Me.lblIdNameUser.AutoSize = True
        Me.lblIdNameUser.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdNameUser.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblIdNameUser.Location = New System.Drawing.Point(120, 19)
        Me.lblIdNameUser.Name = "lblIdNameUser"
        Me.lblIdNameUser.Size = New System.Drawing.Size(76, 22)
        Me.lblIdNameUser.TabIndex = 14
        Me.lblIdNameUser.Text = "ADMIN"
        '
        'lblSearchHangHoa
        '
        Me.lblSearchHangHoa.AutoSize = True
        Me.lblSearchHangHoa.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchHangHoa.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblSearchHangHoa.Location = New System.Drawing.Point(87, 6)
        Me.lblSearchHangHoa.Name = "lblSearchHangHoa"
        Me.lblSearchHangHoa.Size = New System.Drawing.Size(0, 22)
        Me.lblSearchHangHoa.TabIndex = 0
        Me.lblSearchHangHoa.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel8.Controls.Add(Me.Button2)
        Me.Panel8.Controls.Add(Me.cmbDvt)
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Controls.Add(Me.ckGopTinh)
        Me.Panel8.Controls.Add(Me.txtGoptinh)
        Me.Panel8.Controls.Add(Me.txtItemGiaBan)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.lbltemCode)
        Me.Panel8.Controls.Add(Me.txtSearch)
        Me.Panel8.Controls.Add(Me.txtGiamGiaSp)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.checkerDiscount)
        Me.Panel8.Controls.Add(Me.txtQuantity)
        Me.Panel8.Controls.Add(Me.btnSearch)
        Me.Panel8.Controls.Add(Me.btnSearchGiaBan)
        Me.Panel8.Controls.Add(Me.lblSearchHangHoa)
        Me.Panel8.Controls.Add(Me.btnAddDonHang)
        Me.Panel8.Location = New System.Drawing.Point(3, 59)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(721, 72)
        Me.Panel8.TabIndex = 12
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(341, 15)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(27, 18)
        Me.Button2.TabIndex = 29
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmbDvt
        '
        Me.cmbDvt.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDvt.FormattingEnabled = True
        Me.cmbDvt.Location = New System.Drawing.Point(307, 36)
        Me.cmbDvt.Name = "cmbDvt"
        Me.cmbDvt.Size = New System.Drawing.Size(60, 29)
        Me.cmbDvt.TabIndex = 28
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(309, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 19)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Đvt:"
        '
        'ckGopTinh
        '
        Me.ckGopTinh.AutoSize = True
        Me.ckGopTinh.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckGopTinh.ForeColor = System.Drawing.Color.White
        Me.ckGopTinh.Location = New System.Drawing.Point(160, 8)
        Me.ckGopTinh.Name = "ckGopTinh"
        Me.ckGopTinh.Size = New System.Drawing.Size(66, 23)
        Me.ckGopTinh.TabIndex = 23
        Me.ckGopTinh.Text = "(Gộp)"
        Me.ckGopTinh.UseVisualStyleBackColor = True
        '
        'txtGoptinh
        '
        Me.txtGoptinh.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGoptinh.Location = New System.Drawing.Point(176, 35)
        Me.txtGoptinh.Name = "txtGoptinh"
        Me.txtGoptinh.Size = New System.Drawing.Size(52, 29)
        Me.txtGoptinh.TabIndex = 21
        Me.txtGoptinh.Visible = False
        '
        'txtItemGiaBan
        '
        Me.txtItemGiaBan.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItemGiaBan.Location = New System.Drawing.Point(376, 36)
        Me.txtItemGiaBan.Name = "txtItemGiaBan"
        Me.txtItemGiaBan.Size = New System.Drawing.Size(184, 29)
        Me.txtItemGiaBan.TabIndex = 13
        Me.txtItemGiaBan.Text = "0"
        Me.txtItemGiaBan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(11, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 19)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Tên hàng hóa:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(86, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 22)
        Me.Label3.TabIndex = 8
        Me.Label3.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(373, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 19)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Giá bán:"
        '
        'lbltemCode
        '
        Me.lbltemCode.AutoSize = True
        Me.lbltemCode.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltemCode.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lbltemCode.Location = New System.Drawing.Point(13, 9)
        Me.lbltemCode.Name = "lbltemCode"
        Me.lbltemCode.Size = New System.Drawing.Size(103, 22)
        Me.lbltemCode.TabIndex = 14
        Me.lbltemCode.Text = "lbltemCode"
        Me.lbltemCode.Visible = False
        '
        'txtSearch
        '
        Me.txtSearch.Enabled = False
        Me.txtSearch.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(15, 35)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(155, 29)
        Me.txtSearch.TabIndex = 9
        '
        'txtGiamGiaSp
        '
        Me.txtGiamGiaSp.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGiamGiaSp.Location = New System.Drawing.Point(578, 35)
        Me.txtGiamGiaSp.Name = "txtGiamGiaSp"
        Me.txtGiamGiaSp.Size = New System.Drawing.Size(64, 29)
        Me.txtGiamGiaSp.TabIndex = 22
        Me.txtGiamGiaSp.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(575, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 19)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Giảm giá:"
        Me.Label8.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label12.Location = New System.Drawing.Point(230, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 19)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Số lượng:"
        '
        'checkerDiscount
        '
        Me.checkerDiscount.AutoSize = True
        Me.checkerDiscount.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkerDiscount.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.checkerDiscount.Location = New System.Drawing.Point(496, 10)
        Me.checkerDiscount.Name = "checkerDiscount"
        Me.checkerDiscount.Size = New System.Drawing.Size(74, 23)
        Me.checkerDiscount.TabIndex = 20
        Me.checkerDiscount.Text = "(Giảm)"
        Me.checkerDiscount.UseVisualStyleBackColor = True
        Me.checkerDiscount.Visible = False
        '
        'txtQuantity
        '
        Me.txtQuantity.Enabled = False
        Me.txtQuantity.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuantity.Location = New System.Drawing.Point(234, 36)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(66, 29)
        Me.txtQuantity.TabIndex = 12
        Me.txtQuantity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnSearch.BackgroundImage = CType(resources.GetObject("btnSearch.BackgroundImage"), System.Drawing.Image)
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(118, 8)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(32, 23)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'btnSearchGiaBan
        '
        Me.btnSearchGiaBan.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.btnSearchGiaBan.BackgroundImage = CType(resources.GetObject("btnSearchGiaBan.BackgroundImage"), System.Drawing.Image)
        Me.btnSearchGiaBan.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSearchGiaBan.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearchGiaBan.Enabled = False
        Me.btnSearchGiaBan.FlatAppearance.BorderSize = 0
        Me.btnSearchGiaBan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchGiaBan.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchGiaBan.Location = New System.Drawing.Point(442, 8)
        Me.btnSearchGiaBan.Name = "btnSearchGiaBan"
        Me.btnSearchGiaBan.Size = New System.Drawing.Size(32, 23)
        Me.btnSearchGiaBan.TabIndex = 18
        Me.btnSearchGiaBan.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(5, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(984, 60)
        Me.Panel1.TabIndex = 13
        '
        'frmPOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(1350, 597)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPOS"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents lblDoctienbangchu As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents btnAddDonHang As Button
    Friend WithEvents lblXNTT As Label
    Friend WithEvents lblCast As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents lbltenkh As Label
    Friend WithEvents lbldate As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblTime As Label
    Friend WithEvents lblInvoiceNo As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents lblTotalCost As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnNewTransacation As Button
    Friend WithEvents Panel3 As Panel
    Friend WithEvents dgw As DataGridView
    Friend WithEvents Panel5 As Panel
    Friend WithEvents lblCustomerName As Label
    Friend WithEvents btnSearchKhachHang As Button
    Friend WithEvents btnAddKhachHang As Button
    Friend WithEvents lblCustomerNo As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents btnDiscount As Button
    Friend WithEvents lblDiscount As Label
    Friend WithEvents btnPayment As Button
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents lblIdNameUser As Label
    Friend WithEvents lblSearchHangHoa As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ckGopTinh As CheckBox
    Friend WithEvents txtGoptinh As TextBox
    Friend WithEvents txtItemGiaBan As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lbltemCode As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents txtGiamGiaSp As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents checkerDiscount As CheckBox
    Friend WithEvents txtQuantity As TextBox
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnSearchGiaBan As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents cmbDvt As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ItemCode As DataGridViewTextBoxColumn
    Friend WithEvents ProdName As DataGridViewTextBoxColumn
    Friend WithEvents Quantity As DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As DataGridViewTextBoxColumn
    Friend WithEvents GiamGia As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents Total As DataGridViewTextBoxColumn
    Friend WithEvents Del As DataGridViewImageColumn
    Friend WithEvents GetItemNo As DataGridViewTextBoxColumn
    Friend WithEvents ckGop As DataGridViewTextBoxColumn
    Friend WithEvents dvt As DataGridViewTextBoxColumn
End Class
