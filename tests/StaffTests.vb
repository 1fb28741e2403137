Imports NPOI.HSSF.UserModel
Imports RenraVo

Public Class StaffTests
    Public Sub New()
        ' Each test gets a new working folder and template database.
        NewDatabase()
    End Sub

    ''' <summary>
    ''' Opens the staff list through btnSearch, types the name into its search box and double-clicks
    ''' the first row. OnCellDoubleClick is protected, so it is reached by reflection, and row 0 is
    ''' the first match of the filtered list.
    ''' </summary>
    Private Shared Function Pick(staff As frmStaff, name As String) As List(Of String)
        Return Answering(Sub() staff.btnSearch.PerformClick(),
                         screen:=Sub(f)
                                     Dim list = CType(f, frmLoadStaff)
                                     list.txtSearch.Text = name
                                     GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list.dgw, {New DataGridViewCellEventArgs(0, 0)})
                                 End Sub)
    End Function

    <Fact>
    Public Sub StaffAddEditPickDeleteAndContract()
        Run(Sub()
                Dim staff = Global.RenraVo.My.MyProject.Forms.frmStaff
                staff.Show()
                ' The last name carries an apostrophe, which the search and save below must keep.
                For Each name In {"Nguyễn Văn An", "Trần Thị Bình", "Lê Văn Cường", "H'Hen Niê"}
                    staff.btnAdd.PerformClick()
                    staff.txtFullname.Text = name
                    Assert.Equal({"Đã thêm nhân viên: " & name}, Answering(Sub() staff.btnSave.PerformClick()))
                Next
                ' An empty name is refused. Cancel then leaves add mode so the next Pick starts
                ' clean.
                staff.btnAdd.PerformClick()
                Assert.Equal({"Tên nhân viên là bắt buộc!!"}, Answering(Sub() staff.btnSave.PerformClick()))
                staff.btnCancel.PerformClick()
                ' StaffID > 0 leaves out any row with ID 0, so only the four names added count.
                Assert.Equal(4L, Query("SELECT COUNT(*) FROM Staff WHERE StaffID > 0").Single()(0))

                Pick(staff, "Trần")
                Assert.Equal("Trần Thị Bình", staff.txtFullname.Text)
                ' The list closed without a pick leaves "Thêm" as it was.
                Answering(Sub() staff.btnSearch.PerformClick(), screen:=Sub(f) f.Close())
                ' Add still works without a message after the list was closed unpicked.
                Assert.Empty(Answering(Sub() staff.btnAdd.PerformClick()))
                staff.btnCancel.PerformClick()
                Pick(staff, "Trần Thị")
                ' Update mode is needed before Save edits the picked row instead of adding one.
                staff.btnUpdate.PerformClick()
                staff.txtPhone.Text = "0909123456"
                staff.RdNu.Checked = True
                Assert.Equal({"Đã sửa nhân viên: Trần Thị Bình"}, Answering(Sub() staff.btnSave.PerformClick()))
                ' IDs follow the order of adding, so Trần is 2. RdNu is stored as False here, and
                ' RdNam as True below.
                Assert.Equal({"0909123456", False}, Query("SELECT Phone, GioiTinh FROM Staff WHERE StaffID = 2").Single())
                ' A name and an address with an apostrophe, searched and kept as typed.
                Pick(staff, "H'Hen")
                Assert.Equal("H'Hen Niê", staff.txtFullname.Text)
                staff.btnUpdate.PerformClick()
                staff.txtAddress.Text = "Buôn K'Mrơng"
                staff.RdNam.Checked = True
                Assert.Equal({"Đã sửa nhân viên: H'Hen Niê"}, Answering(Sub() staff.btnSave.PerformClick()))
                Assert.Equal({"Buôn K'Mrơng", True}, Query("SELECT Thuongtru, GioiTinh FROM Staff WHERE StaffID = 4").Single())

                ' A user tied to Nguyễn and a sale tied to Trần make each of them refuse deletion
                ' below; Lê has neither.
                Execute(New ModelUsers().AddUser("an", "x", "1", "1"))
                Execute(New ModelPos().AddPOS("100000000", "0", "2", "0"))
                Pick(staff, "Nguyễn")
                Assert.Equal({"Nhân viên này đang được sử dụng làm User, không thể xóa"}, Answering(Sub() staff.btnXoaNv.PerformClick()))
                Pick(staff, "Trần")
                Assert.Equal({"Nhân viên này đang tạo đơn hàng, không thể xóa"}, Answering(Sub() staff.btnXoaNv.PerformClick()))
                Pick(staff, "Lê")
                ' Yes answers both boxes: the first asks, the second reports the deletion.
                Assert.Equal({"Bạn có muốn xóa nhân viên: Lê Văn Cường không ?", "Đã xóa nhân viên: Lê Văn Cường"}, Answering(Sub() staff.btnXoaNv.PerformClick(), DialogResult.Yes))
                Assert.Empty(Query("SELECT * FROM Staff WHERE StaffID = 3"))

                ' The labour contract of the picked staff, in the sheet Excel shows.
                Execute(New ModelCuaHang().UpdateInforCuaHangNotfile("Tạp hóa Hoa", "1 Lê Lợi", "028", "0909", "", 1, ""))
                Pick(staff, "Trần")
                staff.btnUpdate.PerformClick()
                staff.btnXuatExcel.PerformClick()
                ' The export writes Worksheet.xls beside the program. NPOI counts rows and cells
                ' from zero.
                Using file As IO.FileStream = IO.File.OpenRead(Application.StartupPath & "\Worksheet.xls")
                    Dim sheet = New HSSFWorkbook(file).GetSheetAt(0)
                    Assert.Equal("Tạp hóa Hoa", sheet.GetRow(4).GetCell(2).StringCellValue)
                    Assert.Equal("Trần Thị Bình", sheet.GetRow(14).GetCell(2).StringCellValue)
                    ' Nữ follows from RdNu being checked earlier.
                    Assert.Equal("Nữ", sheet.GetRow(15).GetCell(5).StringCellValue)
                    Assert.Equal("0909123456", sheet.GetRow(19).GetCell(2).StringCellValue)
                End Using
            End Sub)
    End Sub
End Class
