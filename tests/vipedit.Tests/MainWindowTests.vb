''' <summary>
''' Drives Form1 by calling the handlers behind its buttons, menu items and grid events, then checks
''' the member grid, the trial limit, search marking, the overlay editors, saving, the about box and
''' registration. The constructor starts the form on a fresh data folder holding a copy of vip.mdb,
''' and Dispose closes it and deletes the folder. Restart disposes the form and starts a new one on
''' the same folder, so a test can see what the earlier run left in the database, the settings or
''' the licence file. Module1's shiyong is cleared before a restart so that only Form1_Load can set
''' it.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly dataDirectory As String = NewDataDirectory()
    Private form As Form1

    Public Sub New()
        form = Start(dataDirectory)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(dataDirectory, True)
    End Sub

    Private ReadOnly Property Grid As DataGridView
        Get
            Return form.DataGridView1
        End Get
    End Property

    Private Function Column(ByVal index As Integer) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(index).Value)).ToArray()
    End Function

    Private Sub Restart()
        form.Dispose()
        form = Start(dataDirectory)
    End Sub

    <Fact>
    Public Sub Start_ShowsTheMembersSavedOnClose_InTrialMode()
        AddMembers(form, "张三", "李四")
        ' Quitting through the menu must dispose the form, and the restart must then read back
        ' both members.
        Click(form, "退出ToolStripMenuItem_Click")
        Assert.True(form.IsDisposed)
        shiyong = False
        Restart()
        Assert.Equal({"张三", "李四"}, Column(2))
        Assert.True(shiyong)
    End Sub

    <Fact>
    Public Sub Add_NumbersFromThePreviousRow_WithEmptyFields()
        Click(form, "PictureBox2_Click")
        Assert.Equal({"00001", "", "", "", "", "", "0"}, Enumerable.Range(0, 7).Select(Function(i) CStr(Grid.Rows(0).Cells(i).Value)).ToArray())
        ' The next number is the previous row's vipsn plus one, kept at five digits: 00042 gives
        ' 00043, and the new row becomes current at position 1.
        CType(form.bs.Current, DataRowView)("vipsn") = "00042"
        Click(form, "PictureBox2_Click")
        Assert.Equal({"00042", "00043"}, Column(0))
        Assert.Equal(1, form.bs.Position)
    End Sub

    <Fact>
    Public Sub Add_InTrialMode_StopsPastThirtyMembers()
        ' Thirty-one adds succeed, and the thirty-second shows the limit message and adds no row,
        ' so the grid keeps 31.
        For i As Integer = 1 To 31
            Click(form, "PictureBox2_Click")
        Next
        Dim dialogs = WithDialogs(Sub() Click(form, "PictureBox2_Click"), AddressOf CloseDialog)
        Assert.Equal("该版本最大会员数为30。请购买正式版本。", MessageOf(dialogs.Single()))
        Assert.Equal(31, Grid.Rows.Count)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheCurrentRow_AndNothingWithoutRows()
        AddMembers(form, "张三", "李四")
        ' Position 0 deletes 张三, the second delete removes 李四, and the third runs on an empty grid
        ' and must not throw.
        form.bs.Position = 0
        Click(form, "PictureBox3_Click")
        Assert.Equal({"李四"}, Column(2))
        Click(form, "PictureBox3_Click")
        Click(form, "PictureBox3_Click")
        Assert.Empty(Column(2))
    End Sub

    <Fact>
    Public Sub Search_MarksEveryMatch_AndEmptyInputChangesNothing()
        AddMembers(form, "王一", "李二", "王三", "赵四")
        ' Each name containing 王 gets a Salmon background and the others White, and the position
        ' ends on the last match, row 2. An empty search then leaves position 1 alone.
        WithDialogs(Sub() Click(form, "PictureBox1_Click_1"), Typing("王"))
        Assert.Equal({Color.Salmon, Color.White, Color.Salmon, Color.White}, Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) row.DefaultCellStyle.BackColor).ToArray())
        Assert.Equal(2, form.bs.Position)
        form.bs.Position = 1
        WithDialogs(Sub() Click(form, "PictureBox1_Click_1"), Typing(""))
        Assert.Equal(1, form.bs.Position)
    End Sub

    <Fact>
    Public Sub Editing_OverlaysWriteTheirValueWhenTheCellIsLeft()
        AddMembers(form, "张三", "李四")
        ' Both helpers call the grid handlers directly with a column and row, as leaving a cell or
        ' clicking it with the left button would.
        Dim cellLeft = Sub(col As Integer, row As Integer) Click(form, "DataGridView1_CellLeave", New DataGridViewCellEventArgs(col, row))
        Dim cellClick = Sub(col As Integer, row As Integer) Click(form, "DataGridView1_CellMouseClick", New DataGridViewCellMouseEventArgs(col, row, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))

        cellClick(3, 0)
        Assert.True(form.Combosex.Visible)
        ' The sex editor is laid over the clicked cell's display rectangle.
        Assert.Equal(Grid.GetCellDisplayRectangle(3, 0, True).Location, form.Combosex.Location)
        form.Combosex.Text = "女"
        cellLeft(3, 0)
        cellClick(1, 0)
        form.Combozhekou.Text = "0.88"
        cellLeft(1, 0)
        cellClick(4, 0)
        form.DateTimePicker1.Value = New Date(1990, 5, 6)
        cellLeft(4, 0)
        ' Leaving each cell writes its editor's value back, with the birthday as yyyy-MM-dd, and
        ' hides the editor.
        Assert.Equal({"0.88", "女", "1990-05-06"}, {1, 3, 4}.Select(Function(i) CStr(Grid.Rows(0).Cells(i).Value)).ToArray())
        Assert.False(form.Combosex.Visible)

        ' A cell that the editor was not placed over keeps its value.
        cellLeft(3, 1)
        Assert.Equal("", CStr(Grid.Rows(1).Cells(3).Value))

        ' An empty cell stays empty when its editor is opened and left, whatever the last row edited held.
        For Each col In {1, 3, 4}
            cellClick(col, 1)
            cellLeft(col, 1)
        Next
        Assert.Equal({"", "", ""}, {1, 3, 4}.Select(Function(i) CStr(Grid.Rows(1).Cells(i).Value)).ToArray())

        ' A birthday of today is stored empty.
        cellClick(4, 0)
        form.DateTimePicker1.Value = Now
        cellLeft(4, 0)
        Assert.Equal("", CStr(Grid.Rows(0).Cells(4).Value))
    End Sub

    <Fact>
    Public Sub Editing_TypedTextIsKept_AndNonNumericPointsAreRefused()
        AddMembers(form, "")
        Grid.CurrentCell = Grid.Rows(0).Cells(2)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = "张三"
        Grid.EndEdit()
        Assert.Equal("张三", CStr(Grid.Rows(0).Cells(2).Value))
        Grid.CurrentCell = Grid.Rows(0).Cells(6)
        Grid.BeginEdit(True)
        Grid.EditingControl.Text = "120"
        Grid.EndEdit()
        Assert.Equal(120, CInt(Grid.Rows(0).Cells(6).Value))
        ' Points typed as 120 must survive a save with Button5 and a restart.
        form.Button5.PerformClick()
        Restart()
        Assert.Equal(120, CInt(Grid.Rows(0).Cells(6).Value))

        ' Mono parses the typed text before it raises CellValidating, so the event is raised here as
        ' the grid raises it on Windows.
        Dim validating = Function(text As String) CType(Activator.CreateInstance(GetType(DataGridViewCellValidatingEventArgs), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, New Object() {6, 0, text}, Nothing), DataGridViewCellValidatingEventArgs)
        Dim refused = validating("abc")
        Dim dialogs = WithDialogs(Sub() Click(form, "DataGridView1_CellValidating", refused), AddressOf CloseDialog)
        Assert.Equal("积分必须是数字。", MessageOf(dialogs.Single()))
        Assert.True(refused.Cancel)
        For Each accepted In {validating("12"), validating("")}
            Click(form, "DataGridView1_CellValidating", accepted)
            Assert.False(accepted.Cancel)
        Next
    End Sub

    <Fact>
    Public Sub Save_WritesAddedChangedAndDeletedRows()
        AddMembers(form, "张三", "李四", "王五")
        form.Button5.PerformClick()
        ' The second save updates row 1 and deletes row 2 of the rows saved here, so the restart
        ' shows only 张三 and 李四四.
        Assert.True(form.VipDataSet.vip.Cast(Of vipDataSet.vipRow)().All(Function(row) row.idid > 0))
        form.VipDataSet.vip(1).name = "李四四"
        form.bs.Position = 2
        Click(form, "PictureBox3_Click")
        form.Button5.PerformClick()
        Restart()
        Assert.Equal({"张三", "李四四"}, Column(2))
    End Sub

    <Fact>
    Public Sub StoreName_IsThereAtTheNextStart()
        form.TextBox1.Text = "旗舰店"
        ' Reload discards setting values that have not been saved, so the name can only come back
        ' if typing it into TextBox1 saved the settings.
        vip_edit.My.MySettings.Default.Reload()
        Restart()
        Assert.Equal("旗舰店", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramsTitleAndVersion()
        ' OK is pressed on the about box, whose labels come from the assembly's title and version.
        Dim dialogs = WithDialogs(Sub() Click(form, "关于ToolStripMenuItem_Click"), Sub(dialog) CType(dialog, AboutBox1).OKButton.PerformClick())
        Dim about = CType(dialogs.Single(), AboutBox1)
        Assert.Equal("会员卡管理", about.LabelProductName.Text)
        Assert.Equal("版本 1.0.0.0", about.LabelVersion.Text)
    End Sub

    <Fact>
    Public Sub Register_WritesTheTypedCode_AndAWrongOneKeepsTrialMode()
        ' Form1_Load reads the program's own file beside the running host when a vippai.dll exists.
        Dim licence As String = Environment.SystemDirectory & "\vippai.dll"
        Dim exe As String = Application.StartupPath & "\vip_edit.exe"
        ' The existing licence and whether the exe had to be copied are recorded so that the
        ' finally block can put both back.
        Dim hadLicence As Boolean = File.Exists(licence)
        Dim oldLicence As Byte() = If(hadLicence, File.ReadAllBytes(licence), Nothing)
        Dim copiedExe As Boolean = Not File.Exists(exe)
        If copiedExe Then File.Copy(GetType(Form1).Assembly.Location, exe)
        Try
            Dim shownCode As String = Nothing
            ' The register dialog shows the machine code and saves a made-up code, and any other
            ' dialog is closed; the confirmation message box is the second dialog seen.
            Dim dialogs = WithDialogs(Sub() Click(form, "现在注册ToolStripMenuItem_Click"),
                                      Sub(dialog)
                                          Dim register = TryCast(dialog, Formzhuce)
                                          If register Is Nothing Then
                                              dialog.Close()
                                          Else
                                              shownCode = register.TextBoxjiqima.Text
                                              register.TextBoxzhucema.Text = "ABCDEFGH12345678"
                                              register.Button1.PerformClick()
                                          End If
                                      End Sub)
            Assert.False(String.IsNullOrEmpty(macode))
            Assert.Equal(macode, shownCode)
            Assert.Equal("注册码已保存，下次启动程序时生效。", MessageOf(dialogs(1)))
            Assert.Equal("ABCDEFGH12345678", File.ReadAllText(licence))
            ' That made-up code does not match this machine's code, so the restart must still be
            ' in trial mode.
            shiyong = False
            Restart()
            Assert.True(shiyong)
        Finally
            ' Restores or deletes the licence, and deletes a copied exe, whatever the outcome of
            ' the test.
            If hadLicence Then File.WriteAllBytes(licence, oldLicence) Else File.Delete(licence)
            If copiedExe Then File.Delete(exe)
        End Try
    End Sub

End Class
