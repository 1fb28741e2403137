<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPosDvt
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
        Me.txtTendvt = New System.Windows.Forms.TextBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.dgw = New System.Windows.Forms.DataGridView()
        Me.sttdvt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tendvt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDel = New System.Windows.Forms.Button()
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Đơn vị tính:"
        Me.Label1.Name = "Label1"
        '
        'txtTendvt
        '
        Me.txtTendvt.Location = New System.Drawing.Point(90, 12)
        Me.txtTendvt.Size = New System.Drawing.Size(110, 20)
        Me.txtTendvt.Name = "txtTendvt"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(205, 9)
        Me.btnAdd.Size = New System.Drawing.Size(80, 28)
        Me.btnAdd.Text = "Thêm"
        Me.btnAdd.Name = "btnAdd"
        '
        'dgw
        '
        Me.dgw.AllowUserToAddRows = False
        Me.dgw.AllowUserToDeleteRows = False
        Me.dgw.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgw.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.sttdvt, Me.tendvt})
        Me.dgw.Location = New System.Drawing.Point(12, 42)
        Me.dgw.MultiSelect = False
        Me.dgw.ReadOnly = True
        Me.dgw.RowHeadersVisible = False
        Me.dgw.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgw.Size = New System.Drawing.Size(275, 240)
        Me.dgw.Name = "dgw"
        '
        'sttdvt
        '
        Me.sttdvt.HeaderText = "STT"
        Me.sttdvt.Width = 60
        Me.sttdvt.Name = "sttdvt"
        '
        'tendvt
        '
        Me.tendvt.HeaderText = "Đơn vị tính"
        Me.tendvt.Width = 200
        Me.tendvt.Name = "tendvt"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(12, 290)
        Me.btnDel.Size = New System.Drawing.Size(80, 28)
        Me.btnDel.Text = "Xóa"
        Me.btnDel.Name = "btnDel"
        '
        'frmPosDvt
        '
        Me.ClientSize = New System.Drawing.Size(300, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTendvt)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dgw)
        Me.Controls.Add(Me.btnDel)
        Me.Name = "frmPosDvt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Đơn vị tính"
        CType(Me.dgw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtTendvt As TextBox
    Friend WithEvents btnAdd As Button
    Friend WithEvents dgw As DataGridView
    Friend WithEvents sttdvt As DataGridViewTextBoxColumn
    Friend WithEvents tendvt As DataGridViewTextBoxColumn
    Friend WithEvents btnDel As Button
End Class
