' Keeps a table of member records shown in DataGridView1 through the binding source bs.
' vipTableAdapter loads rows into vipDataSet.vip on load and writes changes back on save and on
' close. Three editor controls are parented to the grid and float over the cell being edited:
' CellMouseClick sizes and fills one for column 1, 3 or 4, and CellLeave copies its value back
' only if it still sits over that cell. Load compares a file's text with two hashes and sets
' shiyong when they differ or the file is absent, and PictureBox2_Click uses shiyong to cap how
' many rows can be added. Other handlers search and highlight rows, export the table to an Excel
' sheet and persist TextBox1 in settings.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Management


Public Class Form1

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' EndEdit commits the edit in progress to the bound row so Update sees it; Fill then
        ' reloads the table from the database.
        bs.EndEdit()

        Me.vipTableAdapter.Update(Me.vipDataSet.vip)
        Me.vipTableAdapter.Fill(Me.vipDataSet.vip)

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.vipTableAdapter.Fill(Me.vipDataSet.vip)

        ' The editors are added as children of the grid so their Location uses the same
        ' coordinates that GetCellDisplayRectangle returns.
        DataGridView1.Controls.Add(Me.DateTimePicker1)
        DataGridView1.Controls.Add(Me.Combosex)
        DataGridView1.Controls.Add(Me.Combozhekou)

        DateTimePicker1.Value = Now

        ' Assigning the text raises TextChanged, which writes the same value back to My.Settings
        ' and saves it.
        Me.TextBox1.Text = My.Settings.taizhan

        Dim shuchu, txtlicense As String
        ' macode is read only after jiqima returns.
        jiqima()

        If My.Computer.FileSystem.FileExists(System.Environment.SystemDirectory & "\vippai.dll") Then
            shuchu = My.Computer.FileSystem.ReadAllText(System.Environment.SystemDirectory & "\vippai.dll")
            Dim sha1 As New SHA1CryptoServiceProvider
            Dim bytes() As Byte
            bytes = UTF8Encoding.UTF8.GetBytes(macode)
            Dim sha1bytes() As Byte
            sha1bytes = sha1.ComputeHash(bytes)
            Dim s1, s2, file As String
            Dim allfile As Byte()
            ' s1 is the first 8 characters of the Base64 form of the 20-byte SHA-1 of macode's
            ' UTF-8 bytes; that Base64 string is 28 characters long, so the expected file text s1
            ' & s2 is 16 characters.
            s1 = Mid(Convert.ToBase64String(sha1bytes), 1, 8)

            file = My.Computer.FileSystem.GetFileInfo(Application.StartupPath & "\vip_edit.exe").Length
            allfile = My.Computer.FileSystem.ReadAllBytes(Application.StartupPath & "\vip_edit.exe")

            ' The executable's bytes are Base64-encoded and that text, not the raw bytes, is
            ' hashed to give s2 the same way as s1, so any change to vip_edit.exe changes s2.
            file = Convert.ToBase64String(allfile)


            bytes = UTF8Encoding.UTF8.GetBytes(file)

            sha1bytes = sha1.ComputeHash(bytes)

            s2 = Mid(Convert.ToBase64String(sha1bytes), 1, 8)


            txtlicense = s1 & s2
            ' String.Compare is case-sensitive and the whole text is compared, so the file must
            ' hold exactly these 16 characters with nothing extra such as a line break; on a match
            ' Load returns with shiyong untouched.
            If String.Compare(shuchu, txtlicense) = 0 Then
                Exit Sub
            Else
                shuchu = ""
                txtlicense = ""
            End If
        End If

        ' Reached when the file is missing or its text differs.
        shiyong = True
        Exit Sub


    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter

    End Sub

    Private Sub DataGridView1_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellLeave
        ' This is the rectangle of the cell being left, compared below with the editor's position,
        ' which CellMouseClick set from that same cell's rectangle.
        Dim currentCellDisplayRec As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
        If e.ColumnIndex = 4 Then
            ' If the picker sits elsewhere it was not opened for this cell, so nothing is written;
            ' Exit Sub ends the whole handler, not just this column's block.
            If DataGridView1.Controls.Item("DateTimePicker1").Location <> New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y) Then Exit Sub
            DataGridView1.Controls.Item("DateTimePicker1").Visible = False
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(DateTimePicker1.Value, "yyyy-MM-dd")
            ' An empty date cell opens the picker at Now, so a date equal to today is stored as an
            ' empty string; an empty cell left untouched therefore stays empty.
            If DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(Now, "yyyy-MM-dd") Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
        End If
        If e.ColumnIndex = 1 Then
            If DataGridView1.Controls.Item("Combozhekou").Location <> New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y) Then Exit Sub
            DataGridView1.Controls.Item("Combozhekou").Visible = False
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Combozhekou.Text
        End If
        If e.ColumnIndex = 3 Then
            If DataGridView1.Controls.Item("Combosex").Location <> New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y) Then Exit Sub
            DataGridView1.Controls.Item("Combosex").Visible = False
            DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Combosex.Text
        End If

    End Sub

    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' Clicks on the header row (RowIndex -1) are ignored.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 4 Then
            DataGridView1.Controls.Item("DateTimePicker1").Visible = True

            Dim currentCellDisplayRec As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            DataGridView1.Controls.Item("DateTimePicker1").Size = New Size(currentCellDisplayRec.Width, currentCellDisplayRec.Height)
            DataGridView1.Controls.Item("DateTimePicker1").Location = New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y)
            ' A database null turns into an empty string through ToString, so null cells take the
            ' same branch as empty ones.
            If DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString <> "" Then DateTimePicker1.Value = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Else DateTimePicker1.Value = Now

        End If
        If e.ColumnIndex = 1 Then
            DataGridView1.Controls.Item("Combozhekou").Visible = True

            Dim currentCellDisplayRec As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            DataGridView1.Controls.Item("Combozhekou").Size = New Size(currentCellDisplayRec.Width, currentCellDisplayRec.Height)
            DataGridView1.Controls.Item("Combozhekou").Location = New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y)
            If DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString <> "" Then Combozhekou.Text = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Else Combozhekou.Text = ""

        End If
        If e.ColumnIndex = 3 Then
            DataGridView1.Controls.Item("Combosex").Visible = True

            Dim currentCellDisplayRec As Rectangle = DataGridView1.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, True)
            DataGridView1.Controls.Item("Combosex").Size = New Size(currentCellDisplayRec.Width, currentCellDisplayRec.Height)
            DataGridView1.Controls.Item("Combosex").Location = New Point(currentCellDisplayRec.X, currentCellDisplayRec.Y)
            If DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString <> "" Then Combosex.Text = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Else Combosex.Text = ""

        End If
    End Sub

    Private Sub DataGridView1_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating
        If e.ColumnIndex = 6 Then
            ' Empty input passes, so column 6 may be cleared; any other non-numeric text cancels
            ' validation and keeps focus in the cell until the value is changed.
            If Not IsNumeric(e.FormattedValue) And Not e.FormattedValue.ToString = "" Then
                e.Cancel = True
                MsgBox("积分必须是数字。")
            End If
        End If
    End Sub

    Private Sub DataGridView1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.MouseLeave

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Same commit, save and reload sequence as on closing.
        bs.EndEdit()

        Me.vipTableAdapter.Update(Me.vipDataSet.vip)
        Me.vipTableAdapter.Fill(Me.vipDataSet.vip)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If sf2.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Dim p As New OleDb.OleDbCommand
        p.CommandType = CommandType.Text
        ' SELECT ... INTO creates the workbook and Sheet1 itself, so an existing file at the
        ' chosen path is first sent to the Recycle Bin.
        If My.Computer.FileSystem.FileExists(sf2.FileName) Then
            My.Computer.FileSystem.DeleteFile(sf2.FileName, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
        End If
        p.Connection = con
        ' The bracketed Excel 8.0 target sends the query's output to the chosen workbook path, and
        ' the aliases become the sheet's header row.
        p.CommandText = "SELECT   vipsn as VIP号,zhekou as 折扣,name as 姓名,sex as 性别,birthday as 生日,phone as 电话,jifen as 积分  INTO   [Excel 8.0;DATABASE=" & sf2.FileName & "].[Sheet1] FROM vip"
        con.Open()
        ' Finally closes con even if the export throws; the exception still reaches the caller.
        Try
            p.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Runs on each change of the text, saving settings every time.
        My.Settings.taizhan = TextBox1.Text
        My.Settings.Save()
    End Sub

    Private Sub PictureBox1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

        Dim huiyuanxinxi, cxxinxi As String
        Dim t, z As Integer
        ' Clears earlier highlights; grid rows are indexed 0 to bs.Count - 1 while z counts from
        ' 1.
        For z = 1 To bs.Count

            DataGridView1.Rows(z - 1).DefaultCellStyle.BackColor = Color.White

        Next
        cxxinxi = InputBox("请输入会员信息中任意包含内容，可以是vip号码、姓名、电话等等任何信息的全部或者部分。")
        ' Cancelling the InputBox also returns an empty string, which ends the search.
        If cxxinxi = "" Then
            Exit Sub
        End If

        ' Moving bs with MoveFirst and MoveNext moves the grid's current row along with it, which
        ' is why CurrentRow below is the row being tested.
        bs.MoveFirst()

        For z = 1 To bs.Count
            Dim dbk1 As Data.DataRowView = CType(bs.Current, Data.DataRowView)

            ' The seven fields are joined without separators, so a match can span two fields; for
            ' example vipsn "00012" followed by a zhekou starting with "9" matches the query
            ' "129".
            huiyuanxinxi = dbk1.Row("vipsn") & dbk1.Row("zhekou") & dbk1.Row("name") & dbk1.Row("sex") & dbk1.Row("birthday") & dbk1.Row("phone") & dbk1.Row("jifen")

            Try
                If huiyuanxinxi.Contains(cxxinxi) Then
                    Me.DataGridView1.CurrentRow.DefaultCellStyle.BackColor = Color.Salmon
                    ' t keeps the position of the last match; it starts at 0, so with no match the
                    ' search ends on the first row.
                    t = bs.Position
                End If
            Catch ex As Exception
            End Try
            bs.MoveNext()
        Next
        bs.Position = t
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        If shiyong Then
            ' Adding is refused only once bs.Count exceeds 30, so a table of 30 rows can still
            ' grow to 31.
            If bs.Count > 30 Then
                MsgBox("该版本最大会员数为30。请购买正式版本。")
                Exit Sub
            End If
        End If

        bs.AddNew()
        bs.MoveLast()

        Dim dbk As Data.DataRowView = CType(bs.Current, Data.DataRowView)
        ' The new row is numbered from the row before it: if the previous vipsn is "00041", Val
        ' gives 41 and the new row gets "00042"; a lone row starts at "00001".
        If bs.Count = 1 Then
            dbk.Row("vipsn") = Format(1, "00000")

        Else
            bs.MovePrevious()
            Dim db As Data.DataRowView = CType(bs.Current, Data.DataRowView)
            Dim tt As Integer = Val(db.Row("vipsn"))
            bs.MoveNext()
            ' Current is read again after MoveNext to get the new row back.
            dbk = CType(bs.Current, Data.DataRowView)
            dbk.Row("vipsn") = Format(tt + 1, "00000")
        End If

        ' The other fields get empty strings and jifen gets zero.
        dbk.Row("zhekou") = ""
        dbk.Row("name") = ""
        dbk.Row("sex") = ""
        dbk.Row("birthday") = ""
        dbk.Row("phone") = ""
        dbk.Row("jifen") = 0

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            ' Removal affects only the bound table until the next Update; any error, such as there
            ' being no current row, is ignored.
            bs.RemoveCurrent()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 关于ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 关于ToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub 现在注册ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 现在注册ToolStripMenuItem.Click
        Formzhuce.ShowDialog()
    End Sub

End Class
