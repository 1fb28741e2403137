<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoadCustomer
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
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.CustomerNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtSearch.Size = New System.Drawing.Size(300, 20)
        Me.txtSearch.Name = "txtSearch"
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CustomerNo, Me.CustName})
        Me.dgw.Location = New System.Drawing.Point(12, 42)
        Me.dgw.MultiSelect = False
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersVisible = False
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw.Size = New System.Drawing.Size(390, 300)
        Me.dgw.Name = "dgw"
        '
        'CustomerNo
        '
        Me.CustomerNo.HeaderText = "Mã KH"
        Me.CustomerNo.Width = 70
        Me.CustomerNo.Name = "CustomerNo"
        '
        'CustName
        '
        Me.CustName.HeaderText = "Tên khách hàng"
        Me.CustName.Width = 300
        Me.CustName.Name = "CustName"
        '
        'frmLoadCustomer
        '
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.dgw)
        Me.Name = "frmLoadCustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Danh sách khách hàng"
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents dgw As DataGridView
    Friend WithEvents CustomerNo As DataGridViewTextBoxColumn
    Friend WithEvents CustName As DataGridViewTextBoxColumn
End Class
