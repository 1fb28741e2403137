Imports System.IO
Imports System.Data.OleDb
Public Class frmCuaHang
    ''' <summary>
    ''' Full path of the image chosen in the open dialog; it is the source that UpdateImage copies
    ''' from.
    ''' </summary>
    Dim fileNameLogo As String
    ''' <summary>
    ''' Destination path for the chosen image inside saveDirectory; it is the target of the copy.
    ''' </summary>
    Dim filePathLogo As String
    ''' <summary>
    ''' Bare file name of the chosen image, and the logo name written to the row; it is empty until
    ''' a file is picked and is cleared again by Button1_Click.
    ''' </summary>
    Dim filePathLogoOld As String
    Dim saveDirectory As String = "C:\\Welmemex.WELLALIN\avata/"
    Dim fileName As String
    ''' <summary>
    ''' Logo file name read from the database, or empty when the column is null or blank.
    ''' </summary>
    Dim fileNameDb As String
    Dim model As New ModelCuaHang()
    ''' <summary>
    ''' Loads store record 1 into the text boxes and shows its logo, falling back to the placeholder
    ''' icon when there is no logo name or no such file on disk.
    ''' </summary>
    Private Sub GetInforCuahang()
        Try
            ConnDB()
            cmd = New OleDbCommand(model.LoadInforCuaHang(1), conn)
            ' CloseConnection makes closing the reader close conn as well; the Finally block also
            ' closes it.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If dr.Read() Then
                txtName.Text = dr("cuahang_name").ToString()
                txtAddress.Text = dr("cuahang_diachi").ToString()
                txtWebsite.Text = dr("cuahang_dienthoai").ToString()
                txtHotline.Text = dr("cuahang_hotline").ToString()
                txtZalo.Text = dr("cuahang_Zalo").ToString()
                txtKhac.Text = dr("cuahang_khac").ToString()
                ' Null is tested before the empty-string test, so a DBNull value never reaches the
                ' string comparison.
                If dr("cuahang_logo").Equals(System.DBNull.Value) Then
                    PictureLogo.Image = Template.iconImgNoImages
                    fileNameDb = ""
                Else
                    If dr("cuahang_logo") = "" Then
                        PictureLogo.Image = Template.iconImgNoImages
                        fileNameDb = ""
                    Else
                        fileName = Path.Combine(saveDirectory, dr("cuahang_logo"))
                        fileNameDb = dr("cuahang_logo")
                        ' A logo name stored in the row whose file is missing from saveDirectory
                        ' still shows the placeholder, but fileNameDb keeps the stored name.
                        If File.Exists(saveDirectory & dr("cuahang_logo")) Then
                            PictureLogo.Image = Bitmap.FromFile(Path.Combine(saveDirectory, dr("cuahang_logo")))
                        Else
                            PictureLogo.Image = Template.iconImgNoImages
                        End If
                    End If

                End If
            Else
                MsgBox("Lỗi CSDL không cập nhật được!!!", MsgBoxStyle.Critical, "Thông báo")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        UpdateInforCuaHang()
    End Sub
    ''' <summary>
    ''' Runs after the row update and copies the chosen file into saveDirectory, overwriting any
    ''' file of the same name. For example, if the row holds "a.png" and the user picks
    ''' "D:\x\a.png", both names match, so a message is shown instead of a copy.
    ''' </summary>
    Private Sub UpdateImage()
        Try
            If Not Directory.Exists(saveDirectory) Then
                Directory.CreateDirectory(saveDirectory)
            End If
            If filePathLogoOld = fileNameDb AndAlso filePathLogo <> "" Then
                MsgBox(filePathLogoOld & " Đã tồn tại rồi, vui lòng chọn file khác", MsgBoxStyle.Critical, "Thông báo!")
                Exit Sub
            Else
                If filePathLogoOld <> "" Then
                    File.Copy(fileNameLogo, filePathLogo, True)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Store record 1 is saved with the logo name only when a file was picked; otherwise the
    ''' variant without a file is used, and no image is copied.
    ''' </summary>
    Private Sub UpdateInforCuaHang()
        Try
            Dim isUpdateImage As Boolean = False
            ConnDB()
            If filePathLogoOld <> "" Then
                sqL = model.UpdateInforCuaHang(filePathLogoOld, txtName.Text, txtAddress.Text, txtWebsite.Text, txtHotline.Text, txtKhac.Text, 1, txtZalo.Text)
                isUpdateImage = True
            Else
                isUpdateImage = False
                sqL = model.UpdateInforCuaHangNotfile(txtName.Text, txtAddress.Text, txtWebsite.Text, txtHotline.Text, txtKhac.Text, 1, txtZalo.Text)
            End If

            cmd = New OleDbCommand(sqL, conn)
            ' Number of rows changed; the success message appears only when this is above zero.
            Dim result = cmd.ExecuteNonQuery()
            If (isUpdateImage) Then
                Call UpdateImage()
            End If
            If result > 0 Then MsgBox("Cập nhật thành công", MsgBoxStyle.Information, "Thông báo")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Selecting a file only sets the paths and the preview; nothing is written to disk or the
    ''' database until Save.
    ''' </summary>
    Private Sub btnOpenImages_Click(sender As Object, e As EventArgs) Handles btnOpenImages.Click
        Using dialog As New OpenFileDialog With {
                    .Filter = "Chọn hình ảnh(*.jpg;**png;*.gif)|*.jpg;**png;*.gif"}

            If dialog.ShowDialog() = DialogResult.OK Then
                fileName = Path.GetFileName(dialog.FileName)
                fileNameLogo = dialog.FileName
                filePathLogo = Path.Combine(saveDirectory, fileName)
                lblNameLogo.Text = fileName
                PictureLogo.Image = Bitmap.FromFile(dialog.FileName)
                filePathLogoOld = Path.GetFileName(dialog.FileName)
            End If
        End Using

    End Sub

    Private Sub frmCuaHang_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The save icon is scaled to a 50×50 thumbnail for the button background.
        btnSave.BackgroundImage = Template.IconImgSave.GetThumbnailImage(50, 50, Nothing, New IntPtr)
        GetInforCuahang()
    End Sub

    ''' <summary>
    ''' Removes the file in saveDirectory whose name came from the database row.
    ''' </summary>
    Private Sub Deletefile()
        If File.Exists(saveDirectory & fileNameDb) Then
            File.Delete(saveDirectory & fileNameDb)
            MsgBox("File Deleted")
        End If
    End Sub

    ''' <summary>
    ''' Clears the logo of store record 1 and resets filePathLogoOld, so the next Save takes the
    ''' no-file branch.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ConnDB()
            sqL = model.UpdateInforCuaHangNologo(1)
            cmd = New OleDbCommand(sqL, conn)
            cmd.ExecuteNonQuery()
            PictureLogo.Image = Template.iconImgNoImages
            filePathLogoOld = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try
    End Sub
End Class
