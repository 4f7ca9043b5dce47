Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Starts Form1 as the program does, on a copy of vip.mdb in a folder of the test's own, calls its
' handlers as a click does, and answers the modal dialogs that it opens.
Module Ui

    Public Function NewDataDirectory() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "vip.mdb"), Path.Combine(dir, "vip.mdb"))
        Return dir
    End Function

    Public Function Start(ByVal dataDirectory As String) As Form1
        AppDomain.CurrentDomain.SetData("DataDirectory", dataDirectory)
        Dim form As New Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub Click(ByVal form As Form, ByVal handler As String, Optional ByVal e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, If(e, EventArgs.Empty)})
    End Sub

    ' Adds a member for each name with 增加, as the user does, and types the name.
    Public Sub AddMembers(ByVal form As Form1, ByVal ParamArray names() As String)
        For Each name As String In names
            Click(form, "PictureBox2_Click")
            CType(form.bs.Current, DataRowView)("name") = name
        Next
    End Sub

    ' Runs action; each modal dialog that opens meanwhile is handed to answer. Returns the dialogs.
    Public Function WithDialogs(ByVal action As Action, ByVal answer As Action(Of Form)) As List(Of Form)
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If dialog.Modal AndAlso dialog.Visible AndAlso Not seen.Contains(dialog) Then
                                           seen.Add(dialog)
                                           dialog.BeginInvoke(Sub() answer(dialog))
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ' The text of a message box, or of an input box's prompt.
    Public Function MessageOf(ByVal dialog As Form) As String
        Dim field As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field IsNot Nothing Then Return CStr(field.GetValue(dialog))
        Return String.Join("", dialog.Controls.OfType(Of Label)().Select(Function(label) label.Text))
    End Function

    Public Sub CloseDialog(ByVal dialog As Form)
        dialog.Close()
    End Sub

    ' Types text into an input box and presses OK; closes any other dialog.
    Public Function Typing(ByVal text As String) As Action(Of Form)
        Return Sub(dialog)
                   Dim box As TextBox = dialog.Controls.OfType(Of TextBox)().FirstOrDefault()
                   If box Is Nothing Then
                       dialog.Close()
                   Else
                       box.Text = text
                       CType(dialog.AcceptButton, Button).PerformClick()
                   End If
               End Sub
    End Function

End Module
