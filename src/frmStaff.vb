Imports System.Data.OleDb
Imports System.IO

Public Class frmStaff
    ''' <summary>
    ''' adding and updating pick the branch btnSave_Click takes. search is raised by btnSearch_Click
    ''' and consumed once by txtStaffID_TextChanged, which then loads the record.
    ''' </summary>
    Public adding, updating, search As Boolean
    Private model As New ModelStaff
    Private checkOk As Integer
    ''' <summary>
    ''' Filled from the radio buttons just before an insert or update. If neither button is checked,
    ''' it keeps whatever value it last held.
    ''' </summary>
    Private Gioitinh As Boolean
    ''' <summary>
    ''' Proposes the next ID by adding one to the value the model's query returns, for example 41
    ''' becomes 42. It falls back to 1 when the query yields no row. Any database error is shown in
    ''' a message box and leaves the box unchanged.
    ''' </summary>
    Private Sub GetStaffID()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetStaffID, conn)
            ' CommandBehavior.CloseConnection ties the connection's lifetime to the reader; the
            ' Finally block still closes conn explicitly, covering the paths where no reader was
            ' created.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                Me.txtStaffID.Text = dr(0) + 1
            Else
                Me.txtStaffID.Text = 1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, or 0 when no row comes back. btnXoaNv_Click uses
    ''' it to refuse deletion while the staff member is still referenced. If the query throws, the
    ''' message is shown and the function falls through to Integer's default of 0.
    ''' </summary>
    Public Function GetNumRowUser(StaffID As String) As Integer
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetNumRowUser(StaffID), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read = True Then Return dr(0) Else Return 0
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same pattern as GetNumRowUser, using the model's second reference query. btnXoaNv_Click
    ''' checks it after the user check. A caught exception likewise yields 0.
    ''' </summary>
    Public Function GetNumRowPos(StaffID As String) As Integer
        Try
            ConnDB()
            cmd = New OleDbCommand(model.GetNumRowPos(StaffID), conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read = True Then Return dr(0) Else Return 0
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Inserts the form's current values as a new staff row. The ID comes from txtStaffID, which
    ''' GetStaffID filled when Add was pressed.
    ''' </summary>
    Private Sub AddStaff()
        Try
            ConnDB()
            If RdNam.Checked = True Then Gioitinh = True Else If RdNu.Checked = True Then Gioitinh = False

            sqL = model.AddStaff()

            cmd = New OleDbCommand(sqL, conn)
            ' OleDb binds "?" placeholders by position, not by name. These 18 values must stay in
            ' the same order as the placeholders in the SQL from model.AddStaff, with the ID
            ' first. Reordering or adding a field here requires the same change there.
            For Each value As Object In New Object() {txtStaffID.Text, txtFullname.Text, txtAddress.Text, txtAddressCutru.Text, txtPhone.Text, dtpNgaySinh.Value, Gioitinh, txtCMND.Text, dtpNgayCMND.Value, cbTrinhdo.Text, txtChuyenNganh.Text, dtpNgayLam.Value, dtpNgayNghi.Value, cbLoaiHd.Text, txtCongviec.Text, txtTKNH.Text, txtNhNguoi.Text, txtNganHang.Text}
                cmd.Parameters.AddWithValue("?", value)
            Next
            ' ExecuteNonQuery returns the affected row count, so 0 means nothing was inserted and
            ' the failure message is shown.
            Dim queryOk As Integer = cmd.ExecuteNonQuery()
            If queryOk > 0 Then
                MsgBox("Đã thêm nhân viên: " & txtFullname.Text, vbInformation, "Thêm nhân viên")
            Else
                MsgBox("Không thể thêm nhân viên", vbCritical, "Thêm nhân viên")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub UpdateStaff()
        Try
            ConnDB()
            If RdNam.Checked = True Then Gioitinh = True Else If RdNu.Checked = True Then Gioitinh = False

            sqL = model.UpdateStaff()

            cmd = New OleDbCommand(sqL, conn)
            ' Same 17 data values as AddStaff in the same order, but the ID moves to the end so it
            ' binds to the last placeholder in the model's update statement.
            For Each value As Object In New Object() {txtFullname.Text, txtAddress.Text, txtAddressCutru.Text, txtPhone.Text, dtpNgaySinh.Value, Gioitinh, txtCMND.Text, dtpNgayCMND.Value, cbTrinhdo.Text, txtChuyenNganh.Text, dtpNgayLam.Value, dtpNgayNghi.Value, cbLoaiHd.Text, txtCongviec.Text, txtTKNH.Text, txtNhNguoi.Text, txtNganHang.Text, txtStaffID.Text}
                cmd.Parameters.AddWithValue("?", value)
            Next
            Dim queryOk As Integer = cmd.ExecuteNonQuery()
            If queryOk > 0 Then
                MsgBox("Đã sửa nhân viên: " & txtFullname.Text, vbInformation, "Sửa nhân viên")
            Else
                MsgBox("Không sửa được nhân viên: " & txtFullname.Text, vbCritical, "Sửa nhân viên")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for the ID in txtStaffID and copies each column into its control. Nothing
    ''' changes when no row matches.
    ''' </summary>
    Private Sub GetStaffRecord()
        Try
            ConnDB()
            Dim SqlQuery As String = model.GetStaffRecord(txtStaffID.Text)
            cmd = New OleDbCommand(SqlQuery, conn)
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read Then
                txtFullname.Text = dr("Fullname").ToString()
                txtAddress.Text = dr("Thuongtru").ToString()
                txtAddressCutru.Text = dr("Cutru").ToString()
                txtPhone.Text = dr("Phone").ToString()
                ' A true value selects RdNam; anything else selects RdNu, which unchecks the other
                ' radio button in the same group.
                If dr("Gioitinh") = True Then RdNam.Checked = True Else RdNu.Checked = True
                ' DateTimePicker.Value cannot hold DBNull, so a null date is shown as the current
                ' time instead. Saving afterwards will then store that time.
                If IsDBNull(dr("Ngaysinh")) Then dtpNgaySinh.Value = DateTime.Now Else dtpNgaySinh.Value = dr("Ngaysinh")
                If IsDBNull(dr("NgayCMND")) Then dtpNgayCMND.Value = DateTime.Now Else dtpNgayCMND.Value = dr("NgayCMND")
                If IsDBNull(dr("NgayLam")) Then dtpNgayLam.Value = DateTime.Now Else dtpNgayLam.Value = dr("NgayLam")
                If IsDBNull(dr("NgayNghi")) Then dtpNgayNghi.Value = DateTime.Now Else dtpNgayNghi.Value = dr("NgayNghi")
                txtCMND.Text = dr("CMND").ToString()
                cbTrinhdo.Text = dr("TrinhDo").ToString()
                txtChuyenNganh.Text = dr("ChuyenNganh").ToString()
                cbLoaiHd.Text = dr("LoaiHd").ToString()
                txtCongviec.Text = dr("Congviec").ToString()
                txtTKNH.Text = dr("STKNganhang").ToString()
                txtNhNguoi.Text = dr("TKNguoi").ToString()
                txtNganHang.Text = dr("TKNganhang").ToString()
                ' search is only cleared after this method returns. If this assignment changes the
                ' text, the TextChanged handler runs again and reloads the same record.
                txtStaffID.Text = dr("StaffID").ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Resets every field to the same defaults frmStaff_Load uses for the combo boxes. Clearing
    ''' txtStaffID fires TextChanged, which loads nothing unless search is raised.
    ''' </summary>
    Private Sub CLearFields()
        txtStaffID.Text = ""
        txtFullname.Text = ""
        txtAddress.Text = ""
        txtAddressCutru.Text = ""
        txtPhone.Text = ""

        RdNam.Checked = True
        RdNu.Checked = False
        dtpNgaySinh.Value = DateTime.Now
        dtpNgayCMND.Value = DateTime.Now
        dtpNgayLam.Value = DateTime.Now
        dtpNgayNghi.Value = DateTime.Now

        txtCMND.Text = ""
        cbTrinhdo.Text = "Không xác định"
        txtChuyenNganh.Text = ""
        cbLoaiHd.Text = "Có thời hạn"

        txtCongviec.Text = ""
        txtTKNH.Text = ""
        txtNhNguoi.Text = ""
        txtNganHang.Text = ""
        txtStaffID.Text = ""
    End Sub
    ''' <summary>
    ''' Puts the form into edit mode. txtStaffID stays disabled because its value always comes from
    ''' GetStaffID or from a loaded record.
    ''' </summary>
    Private Sub EnabledText()
        Me.txtStaffID.Enabled = False
        Me.txtFullname.Enabled = True
        Me.txtAddress.Enabled = True
        Me.txtAddressCutru.Enabled = True
        Me.txtPhone.Enabled = True
        Me.RdNam.Enabled = True
        Me.RdNu.Enabled = True
        Me.dtpNgaySinh.Enabled = True
        Me.dtpNgayCMND.Enabled = True
        Me.dtpNgayLam.Enabled = True
        Me.dtpNgayNghi.Enabled = True
        Me.txtCMND.Enabled = True
        Me.cbTrinhdo.Enabled = True
        Me.txtChuyenNganh.Enabled = True
        Me.cbLoaiHd.Enabled = True
        Me.txtCongviec.Enabled = True
        Me.txtTKNH.Enabled = True
        Me.txtNhNguoi.Enabled = True
        Me.txtNganHang.Enabled = True
        EnabledBackColotText()
    End Sub
    ''' <summary>
    ''' Puts the form into read-only view mode and applies the matching colors.
    ''' </summary>
    Private Sub DisabledText()
        Me.txtStaffID.Enabled = False
        Me.txtFullname.Enabled = False
        Me.txtAddress.Enabled = False
        Me.txtAddressCutru.Enabled = False
        Me.txtPhone.Enabled = False
        Me.RdNam.Enabled = False
        Me.RdNu.Enabled = False
        Me.dtpNgaySinh.Enabled = False
        Me.dtpNgayCMND.Enabled = False
        Me.dtpNgayLam.Enabled = False
        Me.dtpNgayNghi.Enabled = False
        Me.txtCMND.Enabled = False
        Me.cbTrinhdo.Enabled = False
        Me.txtChuyenNganh.Enabled = False
        Me.cbLoaiHd.Enabled = False
        Me.txtCongviec.Enabled = False
        Me.txtTKNH.Enabled = False
        Me.txtNhNguoi.Enabled = False
        Me.txtNganHang.Enabled = False
        DisabledBackColotText()
    End Sub
    ''' <summary>
    ''' Colors follow the enabled state set in EnabledText and DisabledText. The radio buttons are
    ''' not recolored.
    ''' </summary>
    Private Sub DisabledBackColotText()
        DisabledTextColor(txtStaffID)
        DisabledTextColor(txtFullname)
        DisabledTextColor(txtAddress)
        DisabledTextColor(txtAddressCutru)
        DisabledTextColor(txtPhone)
        DisabledTextColor(dtpNgaySinh)
        DisabledTextColor(dtpNgayCMND)
        DisabledTextColor(dtpNgayLam)
        DisabledTextColor(dtpNgayNghi)
        DisabledTextColor(txtCMND)
        DisabledTextColor(cbTrinhdo)
        DisabledTextColor(txtChuyenNganh)
        DisabledTextColor(cbLoaiHd)
        DisabledTextColor(txtCongviec)
        DisabledTextColor(txtTKNH)
        DisabledTextColor(txtNhNguoi)
        DisabledTextColor(txtNganHang)
    End Sub
    Private Sub EnabledBackColotText()
        ' The ID box keeps the disabled color even in edit mode, matching its Enabled = False.
        DisabledTextColor(txtStaffID)
        EnabledTextColor(txtFullname)
        EnabledTextColor(txtAddress)
        EnabledTextColor(txtAddressCutru)
        EnabledTextColor(txtPhone)
        EnabledTextColor(dtpNgaySinh)
        EnabledTextColor(dtpNgayCMND)
        EnabledTextColor(dtpNgayLam)
        EnabledTextColor(dtpNgayNghi)
        EnabledTextColor(txtCMND)
        EnabledTextColor(cbTrinhdo)
        EnabledTextColor(txtChuyenNganh)
        EnabledTextColor(cbLoaiHd)
        EnabledTextColor(txtCongviec)
        EnabledTextColor(txtTKNH)
        EnabledTextColor(txtNhNguoi)
        EnabledTextColor(txtNganHang)
    End Sub

    ''' <summary>
    ''' The form starts in view mode. txtStaffID is hidden, but it still holds the ID that delete,
    ''' update and record loading rely on.
    ''' </summary>
    Private Sub frmStaff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbLoaiHd.Text = "Có thời hạn"
        cbTrinhdo.Text = "Không xác định"
        DisbtnXuatExcel(btnXuatExcel)
        DisabledText()
        EnabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
        txtStaffID.Visible = False
        txtStaffID.BackColor = DisableTextBoxColor
    End Sub

    ''' <summary>
    ''' Gating on search keeps programmatic text changes, such as those from CLearFields or
    ''' GetStaffID, from triggering a lookup. Only a change that follows btnSearch_Click loads a
    ''' record, and the flag is then dropped.
    ''' </summary>
    Private Sub txtStaffID_TextChanged(sender As Object, e As EventArgs) Handles txtStaffID.TextChanged
        If search = True Then
            Call GetStaffRecord()
            search = False
        End If
    End Sub

    ''' <summary>
    ''' CLearFields must run before GetStaffID, otherwise the freshly proposed ID would be wiped.
    ''' The buttons are switched so that only Save and Cancel remain useful while adding.
    ''' </summary>
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        adding = True
        updating = False
        EnabledText()
        CLearFields()
        DisbtnXuatExcel(btnXuatExcel)
        DisabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
        Call GetStaffID()
        txtFullname.Focus()
        txtStaffID.Enabled = False
        txtStaffID.BackColor = DisableTextBoxColor
    End Sub

    ''' <summary>
    ''' The checks run in order: a record is selected, it is not referenced as a user, it is not
    ''' referenced by orders, and the user confirms. Each check returns early, so the delete only
    ''' runs when all of them pass.
    ''' </summary>
    Private Sub btnXoaNv_Click(sender As Object, e As EventArgs) Handles btnXoaNv.Click
        If txtStaffID.Text = "" Then
            MsgBox("Vui lòng chọn nhân viên cần xóa", vbCritical, "Xóa nhân viên")
            Return
        End If
        If GetNumRowUser(txtStaffID.Text) > 0 Then
            MsgBox("Nhân viên này đang được sử dụng làm User, không thể xóa", vbCritical, "Thông báo")
            Return
        End If
        If GetNumRowPos(txtStaffID.Text) > 0 Then
            MsgBox("Nhân viên này đang tạo đơn hàng, không thể xóa", vbCritical, "Thông báo")
            Return
        End If
        Select Case MsgBox("Bạn có muốn xóa nhân viên: " & txtFullname.Text & " không ?", vbYesNo, "Delete")
            Case vbYes
                Try
                    ConnDB()
                    sqL = model.DeleteStaff(txtStaffID.Text)
                    cmd = New OleDbCommand(sqL, conn)
                    Dim queryOk As Integer
                    queryOk = cmd.ExecuteNonQuery()
                    If queryOk > 0 Then
                        MsgBox("Đã xóa nhân viên: " & txtFullname.Text, vbInformation, "Xóa nhân viên")
                    End If
                    ' The form returns to view mode and is cleared whether or not a row was
                    ' actually deleted.
                    DisabledText()
                    CLearFields()
                    DisbtnXuatExcel(btnXuatExcel)
                    EnabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
                Catch ex As Exception
                    MsgBox(ex.Message)
                Finally
                    cmd.Dispose()
                    conn.Close()
                End Try
            Case vbNo
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Requires a loaded record, then switches to edit mode with updating set. This is the only
    ''' path that enables the Excel export button.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        If txtStaffID.Text = "" Then
            MsgBox("Vui lòng chọn nhân viên cần sửa", vbCritical, "Sửa thông tin nhân viên")
        Else
            adding = False
            updating = True
            EnabledText()
            EnbtnXuatExcel(btnXuatExcel)
            DisabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
            txtFullname.Focus()
            txtStaffID.Enabled = False
            txtStaffID.BackColor = DisableTextBoxColor
        End If
    End Sub

    ''' <summary>
    ''' In adding mode a blank full name keeps the form in edit mode and refocuses the name box. The
    ''' update branch saves without that check. Both successful paths end in view mode with cleared
    ''' fields.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If adding = True Then
            If txtFullname.Text.Equals("") Then
                MsgBox("Tên nhân viên là bắt buộc!!", vbCritical, "Thông báo")
                txtFullname.Focus()
            Else
                Call AddStaff()
                DisabledText()
                EnabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
                CLearFields()
            End If
        Else
            Call UpdateStaff()
            DisabledText()
            DisbtnXuatExcel(btnXuatExcel)
            EnabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
            CLearFields()
        End If
    End Sub

    ''' <summary>
    ''' Discards edits by returning to view mode and clearing. Nothing is written to the database.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DisabledText()
        DisbtnXuatExcel(btnXuatExcel)
        EnabledButton(btnAdd, btnUpdate, btnXoaNv, btnSearch, btnSave, btnCancel)
        CLearFields()
    End Sub

    ''' <summary>
    ''' The flag is raised before the modal dialog opens, so a change to txtStaffID while it is open
    ''' makes the handler load that record. If the dialog closes without such a change, the flag
    ''' stays raised and the next text change, even one from CLearFields, triggers a load.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        search = True
        frmLoadStaff.ShowDialog()
    End Sub
    ''' <summary>
    ''' Writes the embedded Worksheet resource to Worksheet.xls in the startup folder and returns
    ''' that path. FileMode.Create overwrites any earlier copy, so each export starts from a fresh
    ''' template.
    ''' </summary>
    Private Function bitnaryFileExcel()
        Dim PathFileExcel As String = "Worksheet.xls"
        PathFileExcel = Application.StartupPath & "\" & PathFileExcel
        Dim fs As FileStream = New FileStream(PathFileExcel, FileMode.Create, FileAccess.Write)
        Dim bw As BinaryWriter = New BinaryWriter(fs)
        bw.Write(My.Resources.Worksheet, 0, My.Resources.Worksheet.Length)
        bw.Close()
        fs.Close()
        Return PathFileExcel
    End Function

    ''' <summary>
    ''' Opens a fresh copy of the template in a visible Excel instance. It fills store details from
    ''' the first ModelCuaHang record, then writes the form's current staff values into fixed cells.
    ''' Any exception in the outer block is caught and ignored, so the user sees no message.
    ''' </summary>
    Private Sub btnXuatExcel_Click(sender As Object, e As EventArgs) Handles btnXuatExcel.Click
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Try
            ' DisplayAlerts = False suppresses Excel's prompts. Visible = True leaves the filled
            ' workbook on screen for the user.
            xlApp.DisplayAlerts = False
            xlApp.Visible = True
            Dim xlBook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(bitnaryFileExcel())
            Dim xlSheet1 As Microsoft.Office.Interop.Excel.Worksheet = xlBook.ActiveSheet
            Dim model2 As New ModelCuaHang

            Try
                ConnDB()
                ' A failure reading the store record is reported but does not stop the export. The
                ' staff fields below are still written.
                cmd3 = New OleDbCommand(model2.LoadInforCuaHang(1), conn)
                dr3 = cmd3.ExecuteReader(CommandBehavior.CloseConnection)
                If (dr3.Read()) Then
                    ' Cells takes 1-based (row, column), so Cells(5, 3) is C5. The store name is
                    ' written to both C5 and C26.
                    xlSheet1.Cells(5, 3) = dr3("cuahang_name").ToString
                    xlSheet1.Cells(8, 3) = dr3("cuahang_diachi").ToString
                    xlSheet1.Cells(9, 3) = dr3("cuahang_hotline").ToString
                    xlSheet1.Cells(10, 3) = dr3("cuahang_dienthoai").ToString
                    xlSheet1.Cells(26, 3) = dr3("cuahang_name").ToString
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                cmd3.Dispose()
                conn.Close()
            End Try
            xlSheet1.Cells(15, 3) = txtFullname.Text
            xlSheet1.Cells(16, 3) = dtpNgaySinh.Value
            ' Only the checked radio button writes a value, so F16 stays as in the template if
            ' neither is checked.
            If RdNam.Checked = True Then xlSheet1.Cells(16, 6) = "Nam"
            If RdNu.Checked = True Then xlSheet1.Cells(16, 6) = "Nữ"
            xlSheet1.Cells(17, 3) = cbTrinhdo.Text
            xlSheet1.Cells(17, 7) = txtChuyenNganh.Text
            xlSheet1.Cells(18, 3) = txtAddress.Text
            xlSheet1.Cells(19, 3) = txtAddressCutru.Text
            xlSheet1.Cells(20, 3) = txtPhone.Text
            xlSheet1.Cells(21, 3) = txtCMND.Text
            xlSheet1.Cells(21, 6) = dtpNgayCMND.Value
            xlSheet1.Cells(24, 3) = cbLoaiHd.Text
            ' The dates are concatenated using DateTime's default string conversion for the
            ' current culture.
            xlSheet1.Cells(25, 3) = "Tư ngày: " & dtpNgayLam.Value & "đến ngày: " & dtpNgayNghi.Value
            xlSheet1.Cells(28, 1) = txtCongviec.Text

            xlApp.Workbooks.Open(bitnaryFileExcel())

            ' Releasing the sheet, workbook and application references in that order drops the
            ' runtime callable wrappers, which lets the Excel process exit once the user closes
            ' it.
            ReleaseObject(xlSheet1)
            ReleaseObject(xlBook)
            ReleaseObject(xlApp)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marshal.ReleaseComObject decrements the wrapper's reference count. On failure, only the
    ''' local ByVal copy is set to Nothing. GC.Collect then forces collection of any remaining
    ''' wrappers.
    ''' </summary>
    Public Shared Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub cbLoaiHd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbLoaiHd.KeyPress
        ' Marking every key press as handled stops typing, so the combo box value can only be
        ' chosen from its list.
        e.Handled = True
    End Sub

    Private Sub cbTrinhdo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cbTrinhdo.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Shows GroupBox2 only while CkThanhtoan is checked, and hides it otherwise.
    ''' </summary>
    Private Sub CkThanhtoan_CheckStateChanged(sender As Object, e As EventArgs) Handles CkThanhtoan.CheckStateChanged
        If CkThanhtoan.Checked = False Then
            GroupBox2.Visible = False
        Else
            GroupBox2.Visible = True
        End If
    End Sub

End Class
