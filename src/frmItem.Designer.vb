<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItem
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtItemNo = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.txtUnitPrice = New System.Windows.Forms.TextBox()
        Me.txtVATsp = New System.Windows.Forms.TextBox()
        Me.txtMoTaThem = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.checkerVAT = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnXoaHh = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnStockIn = New System.Windows.Forms.Button()
        Me.btnImportExcel = New System.Windows.Forms.Button()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.ItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItemCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StocksOnHand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VATck = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Mã hàng:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Tên hàng:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Số lượng:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Đơn giá:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Mô tả thêm:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 205)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Tìm kiếm:"
        '
        'txtItemNo
        '
        Me.txtItemNo.Location = New System.Drawing.Point(110, 17)
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.Size = New System.Drawing.Size(60, 20)
        Me.txtItemNo.TabIndex = 0
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(180, 17)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(100, 20)
        Me.txtItemCode.TabIndex = 1
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(110, 52)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(260, 20)
        Me.txtDescription.TabIndex = 2
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(110, 87)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(100, 20)
        Me.txtQuantity.TabIndex = 3
        '
        'txtUnitPrice
        '
        Me.txtUnitPrice.Location = New System.Drawing.Point(110, 122)
        Me.txtUnitPrice.Name = "txtUnitPrice"
        Me.txtUnitPrice.Size = New System.Drawing.Size(100, 20)
        Me.txtUnitPrice.TabIndex = 4
        '
        'txtVATsp
        '
        Me.txtVATsp.Location = New System.Drawing.Point(330, 122)
        Me.txtVATsp.Name = "txtVATsp"
        Me.txtVATsp.Size = New System.Drawing.Size(50, 20)
        Me.txtVATsp.TabIndex = 5
        '
        'txtMoTaThem
        '
        Me.txtMoTaThem.Location = New System.Drawing.Point(110, 157)
        Me.txtMoTaThem.Name = "txtMoTaThem"
        Me.txtMoTaThem.Size = New System.Drawing.Size(260, 20)
        Me.txtMoTaThem.TabIndex = 6
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(110, 202)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(260, 20)
        Me.txtSearch.TabIndex = 7
        '
        'checkerVAT
        '
        Me.checkerVAT.AutoSize = True
        Me.checkerVAT.Location = New System.Drawing.Point(225, 124)
        Me.checkerVAT.Name = "checkerVAT"
        Me.checkerVAT.Text = "Bao gồm VAT"
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnAdd.Location = New System.Drawing.Point(400, 15)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 42)
        Me.btnAdd.Text = "Thêm"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnUpdate
        '
        Me.btnUpdate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUpdate.Location = New System.Drawing.Point(495, 15)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(90, 42)
        Me.btnUpdate.Text = "Sửa"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnXoaHh
        '
        Me.btnXoaHh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnXoaHh.Location = New System.Drawing.Point(590, 15)
        Me.btnXoaHh.Name = "btnXoaHh"
        Me.btnXoaHh.Size = New System.Drawing.Size(90, 42)
        Me.btnXoaHh.Text = "Xóa"
        Me.btnXoaHh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSearch
        '
        Me.btnSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSearch.Location = New System.Drawing.Point(685, 15)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(90, 42)
        Me.btnSearch.Text = "Danh sách"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSave
        '
        Me.btnSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSave.Location = New System.Drawing.Point(400, 65)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 42)
        Me.btnSave.Text = "Lưu"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCancel
        '
        Me.btnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCancel.Location = New System.Drawing.Point(495, 65)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 42)
        Me.btnCancel.Text = "Hủy"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnStockIn
        '
        Me.btnStockIn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnStockIn.Location = New System.Drawing.Point(590, 65)
        Me.btnStockIn.Name = "btnStockIn"
        Me.btnStockIn.Size = New System.Drawing.Size(90, 42)
        Me.btnStockIn.Text = "Nhập kho"
        Me.btnStockIn.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnImportExcel
        '
        Me.btnImportExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnImportExcel.Location = New System.Drawing.Point(685, 65)
        Me.btnImportExcel.Name = "btnImportExcel"
        Me.btnImportExcel.Size = New System.Drawing.Size(90, 42)
        Me.btnImportExcel.Text = "Nhập Excel"
        Me.btnImportExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        Me.dgw.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemNo, Me.ItemCode, Me.IDescription, Me.StocksOnHand, Me.UnitPrice, Me.VATck})
        Me.dgw.Location = New System.Drawing.Point(20, 235)
        Me.dgw.MultiSelect = False
        Me.dgw.Name = "dgw"
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersVisible = False
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw.Size = New System.Drawing.Size(760, 300)
        '
        'ItemNo
        '
        Me.ItemNo.HeaderText = "Mã"
        Me.ItemNo.Name = "ItemNo"
        Me.ItemNo.Width = 50
        '
        'ItemCode
        '
        Me.ItemCode.HeaderText = "Mã hàng"
        Me.ItemCode.Name = "ItemCode"
        Me.ItemCode.Width = 80
        '
        'IDescription
        '
        Me.IDescription.HeaderText = "Tên hàng"
        Me.IDescription.Name = "IDescription"
        Me.IDescription.Width = 220
        '
        'StocksOnHand
        '
        Me.StocksOnHand.HeaderText = "Tồn"
        Me.StocksOnHand.Name = "StocksOnHand"
        Me.StocksOnHand.Width = 60
        '
        'UnitPrice
        '
        Me.UnitPrice.HeaderText = "Đơn giá"
        Me.UnitPrice.Name = "UnitPrice"
        Me.UnitPrice.Width = 90
        '
        'VATck
        '
        Me.VATck.HeaderText = "VAT (%)"
        Me.VATck.Name = "VATck"
        Me.VATck.Width = 60
        '
        'frmItem
        '
        Me.ClientSize = New System.Drawing.Size(800, 550)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtItemNo)
        Me.Controls.Add(Me.txtItemCode)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtQuantity)
        Me.Controls.Add(Me.txtUnitPrice)
        Me.Controls.Add(Me.txtVATsp)
        Me.Controls.Add(Me.txtMoTaThem)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.checkerVAT)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnXoaHh)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnStockIn)
        Me.Controls.Add(Me.btnImportExcel)
        Me.Controls.Add(Me.dgw)
        Me.Name = "frmItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hàng hóa"
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtItemNo As TextBox
    Friend WithEvents txtItemCode As TextBox
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents txtQuantity As TextBox
    Friend WithEvents txtUnitPrice As TextBox
    Friend WithEvents txtVATsp As TextBox
    Friend WithEvents txtMoTaThem As TextBox
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents checkerVAT As CheckBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents btnUpdate As Button
    Friend WithEvents btnXoaHh As Button
    Friend WithEvents btnSearch As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnStockIn As Button
    Friend WithEvents btnImportExcel As Button
    Friend WithEvents dgw As DataGridView
    Friend WithEvents ItemNo As DataGridViewTextBoxColumn
    Friend WithEvents ItemCode As DataGridViewTextBoxColumn
    Friend WithEvents IDescription As DataGridViewTextBoxColumn
    Friend WithEvents StocksOnHand As DataGridViewTextBoxColumn
    Friend WithEvents UnitPrice As DataGridViewTextBoxColumn
    Friend WithEvents VATck As DataGridViewTextBoxColumn
End Class
