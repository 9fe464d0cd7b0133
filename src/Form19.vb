Public Class Form19

    ''' <summary>
    ''' Sets the first passcode of a secure-mode recorder whose file this program has never saved,
    ''' then opens Form18, whose Start writes the passcode into date_time.cfg.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not TextBox1.Text Like "####" Or TextBox1.Text <> TextBox2.Text Then
            MsgBox("Type the same four-digit passcode twice.")
            Exit Sub
        End If
        Write_passcode(Find_setting_file(), TextBox1.Text)
        Form18.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Form1 is only hidden while this form is open, so closing it ends the program.
    ''' </summary>
    Private Sub Form19_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        End
    End Sub
End Class
