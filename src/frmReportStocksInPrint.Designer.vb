<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmReportStocksInPrint
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSumMuaVAT = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSumNhap = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSumMua = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSumVAT = New System.Windows.Forms.Label()
        Me.Thanhtien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tongcongtien = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TienVAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SlNhap = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VAT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DonGia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Masp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.ProdName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblreport = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PanelTemp = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.PanelTemp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSumMuaVAT
        '
        Me.lblSumMuaVAT.AutoSize = True
        Me.lblSumMuaVAT.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumMuaVAT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSumMuaVAT.Location = New System.Drawing.Point(764, 33)
        Me.lblSumMuaVAT.Name = "lblSumMuaVAT"
        Me.lblSumMuaVAT.Size = New System.Drawing.Size(20, 22)
        Me.lblSumMuaVAT.TabIndex = 1
        Me.lblSumMuaVAT.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label8.Location = New System.Drawing.Point(212, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(183, 22)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Tổng tiền thuế VAT:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(233, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 22)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Tổng tiền trước thuế:"
        '
        'lblSumNhap
        '
        Me.lblSumNhap.AutoSize = True
        Me.lblSumNhap.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumNhap.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSumNhap.Location = New System.Drawing.Point(718, 3)
        Me.lblSumNhap.Name = "lblSumNhap"
        Me.lblSumNhap.Size = New System.Drawing.Size(20, 22)
        Me.lblSumNhap.TabIndex = 2
        Me.lblSumNhap.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label10.Location = New System.Drawing.Point(596, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(162, 22)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Tổng tiền phải chi:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(588, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 22)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Tổng SL nhập:"
        '
        'lblSumMua
        '
        Me.lblSumMua.AutoSize = True
        Me.lblSumMua.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumMua.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSumMua.Location = New System.Drawing.Point(405, 33)
        Me.lblSumMua.Name = "lblSumMua"
        Me.lblSumMua.Size = New System.Drawing.Size(20, 22)
        Me.lblSumMua.TabIndex = 4
        Me.lblSumMua.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblSumMuaVAT)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblSumNhap)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblSumVAT)
        Me.Panel1.Controls.Add(Me.lblSumMua)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 513)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1119, 63)
        Me.Panel1.TabIndex = 55
        '
        'lblSumVAT
        '
        Me.lblSumVAT.AutoSize = True
        Me.lblSumVAT.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSumVAT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSumVAT.Location = New System.Drawing.Point(406, 3)
        Me.lblSumVAT.Name = "lblSumVAT"
        Me.lblSumVAT.Size = New System.Drawing.Size(20, 22)
        Me.lblSumVAT.TabIndex = 3
        Me.lblSumVAT.Text = "0"
        '
        'Thanhtien
        '
        DataGridViewCellStyle1.Format = "#,##"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Thanhtien.DefaultCellStyle = DataGridViewCellStyle1
        Me.Thanhtien.FillWeight = 120.0!
        Me.Thanhtien.HeaderText = "Thành tiền"
        Me.Thanhtien.Name = "Thanhtien"
        Me.Thanhtien.ReadOnly = True
        Me.Thanhtien.Width = 120
        '
        'Tongcongtien
        '
        DataGridViewCellStyle5.Format = "#,##"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Tongcongtien.DefaultCellStyle = DataGridViewCellStyle5
        Me.Tongcongtien.FillWeight = 110.0!
        Me.Tongcongtien.HeaderText = "Tổng cộng"
        Me.Tongcongtien.Name = "Tongcongtien"
        Me.Tongcongtien.ReadOnly = True
        Me.Tongcongtien.Width = 110
        '
        'TienVAT
        '
        DataGridViewCellStyle2.Format = "#,##"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.TienVAT.DefaultCellStyle = DataGridViewCellStyle2
        Me.TienVAT.HeaderText = "Tiền VAT"
        Me.TienVAT.Name = "TienVAT"
        Me.TienVAT.ReadOnly = True
        '
        'SlNhap
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.SlNhap.DefaultCellStyle = DataGridViewCellStyle3
        Me.SlNhap.FillWeight = 70.0!
        Me.SlNhap.HeaderText = "SL nhập"
        Me.SlNhap.Name = "SlNhap"
        Me.SlNhap.ReadOnly = True
        Me.SlNhap.Width = 70
        '
        'VAT
        '
        Me.VAT.FillWeight = 80.0!
        Me.VAT.HeaderText = "VAT"
        Me.VAT.Name = "VAT"
        Me.VAT.ReadOnly = True
        Me.VAT.Width = 80
        '
        'DonGia
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "#,##"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.DonGia.DefaultCellStyle = DataGridViewCellStyle6
        Me.DonGia.FillWeight = 110.0!
        Me.DonGia.HeaderText = "Đơn giá nhập"
        Me.DonGia.Name = "DonGia"
        Me.DonGia.ReadOnly = True
        Me.DonGia.Width = 110
        '
        'Masp
        '
        Me.Masp.FillWeight = 80.0!
        Me.Masp.HeaderText = "Mã hàng"
        Me.Masp.Name = "Masp"
        Me.Masp.ReadOnly = True
        Me.Masp.Width = 80
        '
        'DDate
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DDate.DefaultCellStyle = DataGridViewCellStyle4
        Me.DDate.FillWeight = 140.0!
        Me.DDate.HeaderText = "Ngày"
        Me.DDate.Name = "DDate"
        Me.DDate.ReadOnly = True
        Me.DDate.Width = 140
        '
        'dgw
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FloralWhite
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.dgw.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.BackgroundColor = System.Drawing.Color.White
        Me.dgw.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgw.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgw.ColumnHeadersHeight = 50
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DDate, Me.Masp, Me.ProdName, Me.DonGia, Me.VAT, Me.SlNhap, Me.TienVAT, Me.Tongcongtien, Me.Thanhtien})
        Me.dgw.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.Padding = New System.Windows.Forms.Padding(1)
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgw.EnableHeadersVisualStyles = False
        Me.dgw.GridColor = System.Drawing.Color.Black
        Me.dgw.Location = New System.Drawing.Point(22, 127)
        Me.dgw.MultiSelect = False
        Me.dgw.Name = "dgw"
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.CadetBlue
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgw.RowHeadersVisible = False
        Me.dgw.RowHeadersWidth = 25
        Me.dgw.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgw.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgw.RowTemplate.Height = 18
        Me.dgw.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgw.Size = New System.Drawing.Size(1085, 380)
        Me.dgw.TabIndex = 45
        '
        'ProdName
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ProdName.DefaultCellStyle = DataGridViewCellStyle9
        Me.ProdName.FillWeight = 220.0!
        Me.ProdName.HeaderText = "Tên SP"
        Me.ProdName.Name = "ProdName"
        Me.ProdName.ReadOnly = True
        Me.ProdName.ToolTipText = "Tên sản phẩm"
        Me.ProdName.Width = 220
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(828, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(147, 15)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "-----------------------------------"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(868, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 14)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "XÁC NHẬN"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(0, 576)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1119, 127)
        Me.Panel4.TabIndex = 55
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(1042, 40)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(37, 17)
        Me.lblDate.TabIndex = 37
        Me.lblDate.Text = "Date"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(975, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 17)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Ngày in:"
        '
        'lblreport
        '
        Me.lblreport.AutoSize = True
        Me.lblreport.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreport.Location = New System.Drawing.Point(484, 37)
        Me.lblreport.Name = "lblreport"
        Me.lblreport.Size = New System.Drawing.Size(81, 17)
        Me.lblreport.TabIndex = 21
        Me.lblreport.Text = "Nhập kho...."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(437, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(227, 24)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "LỊCH SỬ NHẬP HÀNG"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.lblDate)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.lblreport)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1119, 71)
        Me.Panel8.TabIndex = 53
        '
        'PrintDocument1
        '
        '
        'PanelTemp
        '
        Me.PanelTemp.BackColor = System.Drawing.Color.White
        Me.PanelTemp.Controls.Add(Me.dgw)
        Me.PanelTemp.Controls.Add(Me.Panel1)
        Me.PanelTemp.Controls.Add(Me.Panel4)
        Me.PanelTemp.Controls.Add(Me.Panel8)
        Me.PanelTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTemp.Location = New System.Drawing.Point(0, 0)
        Me.PanelTemp.Name = "PanelTemp"
        Me.PanelTemp.Size = New System.Drawing.Size(1119, 703)
        Me.PanelTemp.TabIndex = 6
        '
        'frmReportStocksInPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1119, 703)
        Me.Controls.Add(Me.PanelTemp)
        Me.Name = "frmReportStocksInPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmReportStocksInPrint"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.PanelTemp.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblSumMuaVAT As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblSumNhap As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lblSumMua As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblSumVAT As Label
    Friend WithEvents Thanhtien As DataGridViewTextBoxColumn
    Friend WithEvents Tongcongtien As DataGridViewTextBoxColumn
    Friend WithEvents TienVAT As DataGridViewTextBoxColumn
    Friend WithEvents SlNhap As DataGridViewTextBoxColumn
    Friend WithEvents VAT As DataGridViewTextBoxColumn
    Friend WithEvents DonGia As DataGridViewTextBoxColumn
    Friend WithEvents Masp As DataGridViewTextBoxColumn
    Friend WithEvents DDate As DataGridViewTextBoxColumn
    Friend WithEvents dgw As DataGridView
    Friend WithEvents ProdName As DataGridViewTextBoxColumn
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents lblDate As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblreport As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PanelTemp As Panel
End Class
