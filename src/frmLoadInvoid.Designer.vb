<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadInvoid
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.chkDaily = New System.Windows.Forms.CheckBox()
        Me.chkMonthly = New System.Windows.Forms.CheckBox()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.InvoiceNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POSDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Posgiamgia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TongtienTT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Thanhtoantien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgwDetail = New System.Windows.Forms.DataGridView()
        Me.IDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VATck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Discount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnPayment = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgwDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Tìm kiếm :"
        Me.Label1.Name = "Label1"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(90, 12)
        Me.txtSearch.Size = New System.Drawing.Size(200, 20)
        Me.txtSearch.Name = "txtSearch"
        '
        'chkDaily
        '
        Me.chkDaily.AutoSize = True
        Me.chkDaily.Location = New System.Drawing.Point(310, 14)
        Me.chkDaily.Text = "Ngày"
        Me.chkDaily.Name = "chkDaily"
        '
        'chkMonthly
        '
        Me.chkMonthly.AutoSize = True
        Me.chkMonthly.Location = New System.Drawing.Point(380, 14)
        Me.chkMonthly.Text = "Tháng"
        Me.chkMonthly.Name = "chkMonthly"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(460, 12)
        Me.DateTimePicker1.Size = New System.Drawing.Size(110, 20)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(580, 8)
        Me.btnSearch.Size = New System.Drawing.Size(70, 28)
        Me.btnSearch.Text = "Tìm"
        Me.btnSearch.Name = "btnSearch"
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InvoiceNo, Me.CustName, Me.POSDate, Me.Posgiamgia, Me.TongtienTT, Me.Thanhtoantien})
        Me.dgw.Location = New System.Drawing.Point(12, 45)
        Me.dgw.MultiSelect = False
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersVisible = False
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw.Size = New System.Drawing.Size(790, 250)
        Me.dgw.Name = "dgw"
        '
        'InvoiceNo
        '
        Me.InvoiceNo.HeaderText = "Đơn hàng"
        Me.InvoiceNo.Width = 90
        Me.InvoiceNo.Name = "InvoiceNo"
        '
        'CustName
        '
        Me.CustName.HeaderText = "Khách hàng"
        Me.CustName.Width = 160
        Me.CustName.Name = "CustName"
        '
        'POSDate
        '
        Me.POSDate.HeaderText = "Ngày"
        Me.POSDate.Width = 90
        Me.POSDate.Name = "POSDate"
        '
        'Posgiamgia
        '
        Me.Posgiamgia.HeaderText = "Giảm (%)"
        Me.Posgiamgia.Width = 60
        Me.Posgiamgia.Name = "Posgiamgia"
        '
        'TongtienTT
        '
        Me.TongtienTT.HeaderText = "Tổng tiền"
        Me.TongtienTT.Width = 100
        Me.TongtienTT.Name = "TongtienTT"
        '
        'Thanhtoantien
        '
        Me.Thanhtoantien.HeaderText = "Đã trả"
        Me.Thanhtoantien.Width = 100
        Me.Thanhtoantien.Name = "Thanhtoantien"
        '
        'dgwDetail
        '
        Me.dgwDetail.AllowUserToAddRows = False
        Me.dgwDetail.AllowUserToDeleteRows = False
        Me.dgwDetail.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgwDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDescription, Me.ItemPrice, Me.Quantity, Me.VATck, Me.Discount, Me.TotalPrice})
        Me.dgwDetail.Location = New System.Drawing.Point(12, 305)
        Me.dgwDetail.MultiSelect = False
        Me.dgwDetail.ReadOnly = True
        Me.dgwDetail.RowHeadersVisible = False
        Me.dgwDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgwDetail.Size = New System.Drawing.Size(600, 240)
        Me.dgwDetail.Name = "dgwDetail"
        '
        'IDescription
        '
        Me.IDescription.HeaderText = "Tên hàng"
        Me.IDescription.Width = 200
        Me.IDescription.Name = "IDescription"
        '
        'ItemPrice
        '
        Me.ItemPrice.HeaderText = "Giá"
        Me.ItemPrice.Width = 90
        Me.ItemPrice.Name = "ItemPrice"
        '
        'Quantity
        '
        Me.Quantity.HeaderText = "SL"
        Me.Quantity.Width = 50
        Me.Quantity.Name = "Quantity"
        '
        'VATck
        '
        Me.VATck.HeaderText = "VAT (%)"
        Me.VATck.Width = 60
        Me.VATck.Name = "VATck"
        '
        'Discount
        '
        Me.Discount.HeaderText = "Giảm (%)"
        Me.Discount.Width = 60
        Me.Discount.Name = "Discount"
        '
        'TotalPrice
        '
        Me.TotalPrice.HeaderText = "Thành tiền"
        Me.TotalPrice.Width = 100
        Me.TotalPrice.Name = "TotalPrice"
        '
        'btnPayment
        '
        Me.btnPayment.Location = New System.Drawing.Point(630, 305)
        Me.btnPayment.Size = New System.Drawing.Size(170, 28)
        Me.btnPayment.Text = "Thanh toán"
        Me.btnPayment.Name = "btnPayment"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(630, 345)
        Me.btnPrint.Size = New System.Drawing.Size(170, 28)
        Me.btnPrint.Text = "In lại"
        Me.btnPrint.Name = "btnPrint"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(630, 385)
        Me.btnDelete.Size = New System.Drawing.Size(170, 28)
        Me.btnDelete.Text = "Xóa đơn hàng"
        Me.btnDelete.Name = "btnDelete"
        '
        'frmLoadInvoid
        '
        Me.ClientSize = New System.Drawing.Size(820, 560)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.chkDaily)
        Me.Controls.Add(Me.chkMonthly)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.dgw)
        Me.Controls.Add(Me.dgwDetail)
        Me.Controls.Add(Me.btnPayment)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnDelete)
        Me.Name = "frmLoadInvoid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Danh sách đơn hàng"
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgwDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents chkDaily As CheckBox
    Friend WithEvents chkMonthly As CheckBox
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents btnSearch As Button
    Friend WithEvents dgw As DataGridView
    Friend WithEvents InvoiceNo As DataGridViewTextBoxColumn
    Friend WithEvents CustName As DataGridViewTextBoxColumn
    Friend WithEvents POSDate As DataGridViewTextBoxColumn
    Friend WithEvents Posgiamgia As DataGridViewTextBoxColumn
    Friend WithEvents TongtienTT As DataGridViewTextBoxColumn
    Friend WithEvents Thanhtoantien As DataGridViewTextBoxColumn
    Friend WithEvents dgwDetail As DataGridView
    Friend WithEvents IDescription As DataGridViewTextBoxColumn
    Friend WithEvents ItemPrice As DataGridViewTextBoxColumn
    Friend WithEvents Quantity As DataGridViewTextBoxColumn
    Friend WithEvents VATck As DataGridViewTextBoxColumn
    Friend WithEvents Discount As DataGridViewTextBoxColumn
    Friend WithEvents TotalPrice As DataGridViewTextBoxColumn
    Friend WithEvents btnPayment As Button
    Friend WithEvents btnPrint As Button
    Friend WithEvents btnDelete As Button
End Class
