Public Class Form20

    ''' <summary>
    ''' Changes the passcode at characters 53, 56, 59 and 62 of the settings file once the current
    ''' one is given.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim file_name As String = Find_setting_file()
        FileOpen(1, file_name, OpenMode.Input)
        Dim a As String = LineInput(1)
        FileClose(1)

        If TextBox1.Text <> Mid(a, 53, 1) & Mid(a, 56, 1) & Mid(a, 59, 1) & Mid(a, 62, 1) Then
            MsgBox("The current passcode is wrong.")
        ElseIf Not TextBox2.Text Like "####" Or TextBox2.Text <> TextBox3.Text Then
            MsgBox("Type the same four-digit new passcode twice.")
        Else
            Write_passcode(file_name, TextBox2.Text)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every way out shows the hidden Form18 again, with the user's choices as they were.
    ''' </summary>
    Private Sub Form20_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Form18.Show()
    End Sub
End Class
