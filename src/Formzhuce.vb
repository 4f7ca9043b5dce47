Public Class Formzhuce

    Private Sub Formzhuce_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        jiqima()
        TextBoxjiqima.Text = macode
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Form1_Load compares this file with the code for this machine at the next start.
        My.Computer.FileSystem.WriteAllText(System.Environment.SystemDirectory & "\vippai.dll", TextBoxzhucema.Text, False)
        MsgBox("注册码已保存，下次启动程序时生效。")
        Me.Close()
    End Sub

End Class
