Public Class Form2

    ''' <summary>
    ''' Chooses the options form for boards 0 and 1. The LCD, Repeat, EQ and Folder groups
    ''' (characters 7, 8, 9 and 11) are only on Form4, so a recorder offering none of them gets
    ''' Form3. The chosen form closes this one in its Load.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.Close()

        FileOpen(1, Find_setting_file(), OpenMode.Input)
        Dim a As String = LineInput(1)
        FileClose(1)

        Me.Hide()
        If Mid(a, 7, 1) <> "0" Or Mid(a, 8, 1) <> "0" Or Mid(a, 9, 1) <> "0" Or Mid(a, 11, 1) <> "0" Then
            Form4.Show()
        Else
            Form3.Show()
        End If
    End Sub
End Class
