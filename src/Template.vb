' Holds shared toolbar icons loaded from project resources, and helpers that switch form buttons
' between a browsing state and an editing state. Each helper toggles Enabled and gives the button
' a 50x50 thumbnail of either its active or its greyed icon. The paired routines are meant to
' alternate: EnabledButton leaves Save and Cancel off, while DisabledButton turns only those two
' on. The module also turns text into a hyphenated slug without accents.
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Button


Module Template
    ''' <summary>
    ''' Each field is initialized once for the module, so every form shares the same Image instance,
    ''' and the helpers below build thumbnails from it.
    ''' </summary>
    Public iconImgbgHome1 As Image = My.Resources.bgApp
    Public iconImgbgHome2 As Image = My.Resources.bgApp2
    Public iconImgbgHome3 As Image = My.Resources.bgApp3

    Public iconImgImportExcel As Image = My.Resources.import_excel
    Public iconImgInbillDh As Image = My.Resources.icon_inbillDh
    Public iconImgDiscount As Image = My.Resources.icon_discount
    Public iconImgDiscountCancel As Image = My.Resources.icon_discountCancel
    Public iconImgOptionPrint As Image = My.Resources.icon_option
    Public iconImgNoImages As Image = My.Resources.no_images
    Public iconImgCalculator As Image = My.Resources.icon_maytinh
    Public iconImgCalculatorCancel As Image = My.Resources.icon_maytinh_cancel
    Public iconImgOnline As Image = My.Resources.kh_online
    Public iconImgOffline As Image = My.Resources.kh_offline
    Public inImgRefresh As Image = My.Resources.icon_refresh
    Public inImgRefreshCancel As Image = My.Resources.icon_refreshCancel
    Public inImgBack As Image = My.Resources.icon_back
    Public inImgView As Image = My.Resources.icon_view
    Public inImgDel As Image = My.Resources.delete
    Public inImgDelNo As Image = My.Resources.deleteNo

    Public IconImgAdd As Image = My.Resources.add
    Public IconImgAddCancel As Image = My.Resources.add_cancel
    Public IconImgEdit As Image = My.Resources.edit
    Public IconImgEditCancel As Image = My.Resources.edit_cancel
    Public IconImgDel As Image = My.Resources.frmdelete
    Public IconImgDelCancel As Image = My.Resources.frmdelete_cancel
    Public IconImgList As Image = My.Resources.list1
    Public IconImgListCancel As Image = My.Resources.list_canel
    Public IconImgPrint As Image = My.Resources.icon_printer
    Public IconImgSearch As Image = My.Resources.search
    Public IconImgClear As Image = My.Resources.clear
    Public IconImgClearCanel As Image = My.Resources.clear_cancel
    Public IconImgSave As Image = My.Resources.save
    Public IconImgSaveCanel As Image = My.Resources.save_canel
    Public IconImgaddKho As Image = My.Resources.addKho
    Public IconImgaddKhoCancel As Image = My.Resources.addKho_cancel
    Public IconImghistory As Image = My.Resources.icon_history
    Public IconImgOk As Image = My.Resources.ok
    Public IconImgfolderCancel As Image = My.Resources.iconfolder_cancel
    Public IconImgfolder As Image = My.Resources.iconfolder
    Public IconImgPay As Image = My.Resources.iconpay
    Public IconImgExcel As Image = My.Resources.icon_excel
    Public IconImgExcelCancel As Image = My.Resources.icon_excel_cancel

    ''' <summary>
    ''' DisabledTextColor and EnabledTextColor below do not read these; they set fixed LightGray and
    ''' White instead.
    ''' </summary>
    Public DisableTextBoxColor As Color = SystemColors.ControlLight
    Public EnableTextBoxColor As Color = SystemColors.HighlightText


    ''' <summary>
    ''' Parameters are untyped, so member access binds late at run time: any object with Enabled and
    ''' BackgroundImage works, and a missing member throws only when its line runs.
    ''' GetThumbnailImage(50, 50) forces exactly 50x50, stretching non-square icons.
    ''' </summary>
    Public Sub EnabledButton(Add, Update, Xoa, Search, Save, Cancel)
        ' Binh thuong
        Add.Enabled = True
        Update.Enabled = True
        Search.Enabled = True
        ' In the browsing state Save and Cancel stay off; only DisabledButton switches them on.
        Save.Enabled = False
        Cancel.Enabled = False

        Update.BackgroundImage = IconImgEdit.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Xoa.Enabled = True
        Xoa.BackgroundImage = IconImgDel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Add.BackgroundImage = IconImgAdd.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Search.BackgroundImage = IconImgList.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Save.BackgroundImage = IconImgSaveCanel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Cancel.BackgroundImage = IconImgClearCanel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

    End Sub
    ''' <summary>
    ''' The single-button helpers for the stock-update and folder buttons follow the same pattern:
    ''' Enabled plus the matching active or cancel icon.
    ''' </summary>
    Public Sub EnabledButtonTonkho(Updatetk)
        ' Binh thuong
        Updatetk.Enabled = True
        Updatetk.BackgroundImage = IconImgaddKho.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    Public Sub DisabledButtonTonkho(Updatetk)
        Updatetk.Enabled = False
        Updatetk.BackgroundImage = IconImgaddKhoCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    Public Sub DisabledButtonFolder(Updatetk)
        Updatetk.Enabled = False
        Updatetk.BackgroundImage = IconImgfolderCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    Public Sub EnabledButtonnFolder(Updatetk)
        Updatetk.Enabled = True
        Updatetk.BackgroundImage = IconImgfolder.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' This is the inverse of EnabledButton, used while editing. The record actions are locked, so
    ''' the user can only finish with Save or Cancel.
    ''' </summary>
    Public Sub DisabledButton(Add, Update, Xoa, Search, Save, Cancel)
        ' Khoa Enabled=False de khong xu ly

        Add.Enabled = False
        Add.BackgroundImage = IconImgAddCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Update.Enabled = False
        Update.BackgroundImage = IconImgEditCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Search.Enabled = False
        Search.BackgroundImage = IconImgListCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Xoa.Enabled = False
        Xoa.BackgroundImage = IconImgDelCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

        Save.Enabled = True
        Save.BackgroundImage = IconImgSave.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
        Cancel.Enabled = True
        Cancel.BackgroundImage = IconImgClear.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)

    End Sub

    ''' <summary>
    ''' This is late-bound like the button helpers, so any object with a BackColor property is
    ''' accepted.
    ''' </summary>
    Public Sub DisabledTextColor(Doituong)
        Doituong.BackColor = Color.LightGray
    End Sub

    Public Sub EnabledTextColor(Doituong)
        Doituong.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' The Excel export button is toggled the same way as the folder and stock buttons.
    ''' </summary>
    Public Sub EnbtnXuatExcel(Doituong)
        Doituong.Enabled = True
        Doituong.BackgroundImage = IconImgExcel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub
    Public Sub DisbtnXuatExcel(Doituong)
        Doituong.Enabled = False
        Doituong.BackgroundImage = IconImgExcelCancel.GetThumbnailImage(50, 50, Nothing, IntPtr.Zero)
    End Sub

    ''' <summary>
    ''' Digits 1 to 9 and the separators . space , ; : become hyphens, and accents are stripped, but
    ''' case is kept except that Đ becomes d. Example: "Hà Nội, 2" becomes "Hà Nội,  " after the
    ''' digit pass, then "Hà-Nội---" after the separators, then "Ha-Noi---".
    ''' </summary>
    Public Function CreateSlug(ByVal Text As String) As String

        ' Replacement runs in ascending order, so "1" is blanked before "10" is tried, and "A10"
        ' becomes "A 0". Zero is outside the range and survives, so that input ends as "A-0".
        For i = 1 To 48 Step 1
            Text = Text.Replace(i.ToString(), " ")
        Next


        ' Đ and đ are base letters, not a letter plus a mark, so FormD would not split them. They
        ' must be replaced before mark stripping.
        Text = Text.Replace("Đ", "d")
        Text = Text.Replace("đ", "d")
        Text = Text.Replace(".", "-")
        Text = Text.Replace(" ", "-")
        Text = Text.Replace(",", "-")
        Text = Text.Replace(";", "-")
        Text = Text.Replace(":", "-")
        ' FormD splits each accented letter into its base letter followed by combining marks, such
        ' as à into a plus a grave accent. This regex then deletes only those marks.
        Dim regex As New System.Text.RegularExpressions.Regex("\p{IsCombiningDiacriticalMarks}")
        Dim temp As String = Text.Normalize(System.Text.NormalizationForm.FormD)
        Return regex.Replace(temp, String.Empty).Replace("\u0111", "d").Replace("\u0110", "D")
    End Function

End Module
