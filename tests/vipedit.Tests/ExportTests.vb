Imports NPOI.HSSF.UserModel

''' <summary>
''' Each test gets its own data folder with a fresh copy of vip.mdb and a started Form1, and Dispose
''' closes the form and deletes the folder along with any exported workbook.
''' </summary>
Public Class ExportTests
    Implements IDisposable

    Private ReadOnly dataDirectory As String = NewDataDirectory()
    Private ReadOnly form As Form1 = Start(dataDirectory)

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(dataDirectory, True)
    End Sub

    ' Types the file name into the save dialog and saves; says OK when asked to replace the file.
    Private Shared Function Saving(ByVal file As String) As Action(Of Form)
        Return Sub(dialog)
                   ' The file name box is taken to be the plain, editable ComboBox, and the exact
                   ' type check skips subclasses. When no such box exists, the dialog is taken to
                   ' be the replace question, and its first button that does not cancel is
                   ' pressed.
                   Dim name As ComboBox = dialog.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown)
                   If name Is Nothing Then
                       dialog.Controls.OfType(Of Button)().First(Function(button) button.DialogResult <> DialogResult.Cancel).PerformClick()
                   Else
                       name.Text = file
                       CType(dialog.AcceptButton, Button).PerformClick()
                   End If
               End Sub
    End Function

    <Fact>
    Public Sub Export_WritesEveryMemberToSheet1_AndReplacesAnExistingFile()
        AddMembers(form, "张三", "李四")
        ' After AddMembers the current member is the last one added, 李四, so its 12 points should
        ' appear as a number in sheet row 2, cell 6.
        CType(form.bs.Current, DataRowView)("jifen") = 12
        form.Button5.PerformClick()
        Dim file As String = Path.Combine(dataDirectory, "members.xls")
        ' Mono's dialog would otherwise open in the folder of an earlier run, which may be gone.
        form.sf2.InitialDirectory = dataDirectory

        ' Closing the dialog without a name must write nothing. The second export then creates the
        ' file, and the third must replace it and still leave one readable workbook.
        WithDialogs(Sub() Click(form, "Button4_Click"), AddressOf CloseDialog)
        Assert.False(IO.File.Exists(file))
        WithDialogs(Sub() Click(form, "Button4_Click"), Saving(file))
        WithDialogs(Sub() Click(form, "Button4_Click"), Saving(file))

        Using stream As New FileStream(file, FileMode.Open)
            Dim sheet = New HSSFWorkbook(stream).GetSheet("Sheet1")
            Assert.Equal({"VIP号", "折扣", "姓名", "性别", "生日", "电话", "积分"}, sheet.GetRow(0).Cells.Select(Function(cell) cell.StringCellValue).ToArray())
            ' LastRowNum is zero-based, so the header plus two members gives 2.
            Assert.Equal(2, sheet.LastRowNum)
            Assert.Equal({"00001", "张三"}, {0, 2}.Select(Function(i) sheet.GetRow(1).GetCell(i).StringCellValue).ToArray())
            Assert.Equal({"00002", "李四"}, {0, 2}.Select(Function(i) sheet.GetRow(2).GetCell(i).StringCellValue).ToArray())
            Assert.Equal(12.0, sheet.GetRow(2).GetCell(6).NumericCellValue)
        End Using
    End Sub

End Class
