<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.pnlMenu = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSetbg = New System.Windows.Forms.Button()
        Me.btnItemGiaBan = New System.Windows.Forms.Button()
        Me.btnPOS = New System.Windows.Forms.Button()
        Me.btnItem = New System.Windows.Forms.Button()
        Me.btnStaff = New System.Windows.Forms.Button()
        Me.btnReportSoldItems = New System.Windows.Forms.Button()
        Me.btnLoadBarcode = New System.Windows.Forms.Button()
        Me.btnDefaultPrinter = New System.Windows.Forms.Button()
        Me.btnReportStocksIn = New System.Windows.Forms.Button()
        Me.btnSoldItems = New System.Windows.Forms.Button()
        Me.btnAvailableStocks = New System.Windows.Forms.Button()
        Me.btnCuaHang = New System.Windows.Forms.Button()
        Me.pnlUser = New System.Windows.Forms.Panel()
        Me.lblEmployeeName = New System.Windows.Forms.Label()
        Me.lblEmployeeNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlMenu.SuspendLayout()
        Me.pnlUser.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlMenu
        '
        Me.pnlMenu.AutoSize = True
        Me.pnlMenu.Controls.Add(Me.btnPOS)
        Me.pnlMenu.Controls.Add(Me.btnItemGiaBan)
        Me.pnlMenu.Controls.Add(Me.btnItem)
        Me.pnlMenu.Controls.Add(Me.btnCuaHang)
        Me.pnlMenu.Controls.Add(Me.btnAvailableStocks)
        Me.pnlMenu.Controls.Add(Me.btnSoldItems)
        Me.pnlMenu.Controls.Add(Me.btnReportStocksIn)
        Me.pnlMenu.Controls.Add(Me.btnReportSoldItems)
        Me.pnlMenu.Controls.Add(Me.btnLoadBarcode)
        Me.pnlMenu.Controls.Add(Me.btnStaff)
        Me.pnlMenu.Controls.Add(Me.btnDefaultPrinter)
        Me.pnlMenu.Controls.Add(Me.btnSetbg)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Padding = New System.Windows.Forms.Padding(4)
        '
        'btnSetbg
        '
        Me.btnSetbg.Name = "btnSetbg"
        Me.btnSetbg.Size = New System.Drawing.Size(110, 40)
        Me.btnSetbg.Text = "Hình nền"
        '
        'btnCuaHang
        '
        Me.btnCuaHang.Name = "btnCuaHang"
        Me.btnCuaHang.Size = New System.Drawing.Size(110, 40)
        Me.btnCuaHang.Text = "Cửa hàng"
        '
        'btnAvailableStocks
        '
        Me.btnAvailableStocks.Name = "btnAvailableStocks"
        Me.btnAvailableStocks.Size = New System.Drawing.Size(110, 40)
        Me.btnAvailableStocks.Text = "Tồn kho"
        '
        'btnSoldItems
        '
        Me.btnSoldItems.Name = "btnSoldItems"
        Me.btnSoldItems.Size = New System.Drawing.Size(110, 40)
        Me.btnSoldItems.Text = "Hàng đã bán"
        '
        'btnReportStocksIn
        '
        Me.btnReportStocksIn.Name = "btnReportStocksIn"
        Me.btnReportStocksIn.Size = New System.Drawing.Size(110, 40)
        Me.btnReportStocksIn.Text = "Nhập kho"
        '
        'btnDefaultPrinter
        '
        Me.btnDefaultPrinter.Name = "btnDefaultPrinter"
        Me.btnDefaultPrinter.Size = New System.Drawing.Size(110, 40)
        Me.btnDefaultPrinter.Text = "Máy in"
        '
        'btnLoadBarcode
        '
        Me.btnLoadBarcode.Name = "btnLoadBarcode"
        Me.btnLoadBarcode.Size = New System.Drawing.Size(110, 40)
        Me.btnLoadBarcode.Text = "Mã vạch"
        '
        'btnReportSoldItems
        '
        Me.btnReportSoldItems.Name = "btnReportSoldItems"
        Me.btnReportSoldItems.Size = New System.Drawing.Size(110, 40)
        Me.btnReportSoldItems.Text = "Báo cáo bán"
        '
        'btnStaff
        '
        Me.btnStaff.Name = "btnStaff"
        Me.btnStaff.Size = New System.Drawing.Size(110, 40)
        Me.btnStaff.Text = "Nhân viên"
        '
        'btnItem
        '
        Me.btnItem.Name = "btnItem"
        Me.btnItem.Size = New System.Drawing.Size(110, 40)
        Me.btnItem.Text = "Hàng hóa"
        '
        'btnPOS
        '
        Me.btnPOS.Name = "btnPOS"
        Me.btnPOS.Size = New System.Drawing.Size(110, 40)
        Me.btnPOS.Text = "Bán hàng"
        '
        'btnItemGiaBan
        '
        Me.btnItemGiaBan.Name = "btnItemGiaBan"
        Me.btnItemGiaBan.Size = New System.Drawing.Size(110, 40)
        Me.btnItemGiaBan.Text = "Giá bán"
        '
        'pnlUser
        '
        Me.pnlUser.Controls.Add(Me.lblEmployeeName)
        Me.pnlUser.Controls.Add(Me.lblEmployeeNo)
        Me.pnlUser.Controls.Add(Me.Label1)
        Me.pnlUser.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUser.Name = "pnlUser"
        Me.pnlUser.Size = New System.Drawing.Size(900, 28)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nhân viên:"
        '
        'lblEmployeeNo
        '
        Me.lblEmployeeNo.AutoSize = True
        Me.lblEmployeeNo.Location = New System.Drawing.Point(80, 7)
        Me.lblEmployeeNo.Name = "lblEmployeeNo"
        Me.lblEmployeeNo.Text = "0"
        '
        'lblEmployeeName
        '
        Me.lblEmployeeName.AutoSize = True
        Me.lblEmployeeName.Location = New System.Drawing.Point(120, 7)
        Me.lblEmployeeName.Name = "lblEmployeeName"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlUser)
        Me.Controls.Add(Me.pnlMenu)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quản lý bán hàng"
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlUser.ResumeLayout(False)
        Me.pnlUser.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pnlMenu As FlowLayoutPanel
    Friend WithEvents btnSetbg As Button
    Friend WithEvents btnCuaHang As Button
    Friend WithEvents btnAvailableStocks As Button
    Friend WithEvents btnSoldItems As Button
    Friend WithEvents btnReportStocksIn As Button
    Friend WithEvents btnDefaultPrinter As Button
    Friend WithEvents btnLoadBarcode As Button
    Friend WithEvents btnReportSoldItems As Button
    Friend WithEvents btnStaff As Button
    Friend WithEvents btnItem As Button
    Friend WithEvents btnPOS As Button
    Friend WithEvents btnItemGiaBan As Button
    Friend WithEvents pnlUser As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents lblEmployeeNo As Label
    Friend WithEvents lblEmployeeName As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
