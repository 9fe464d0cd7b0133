''' <summary>
''' Shows and edits recording settings that are stored as one fixed-position line of text in a
''' settings file at the root of the current drive. On load, it picks the first of four candidate
''' files that exists and reads that line. Characters at fixed positions then decide which quality
''' and LED option buttons are hidden, disabled or checked, and any unexpected code ends the
''' application. Button1 finds the same file again and rebuilds the line from its first 17
''' characters, the chosen codes and the 16 characters from position 32. It saves the line to the
''' matching .bak file, writes a timestamped copy of the codes to date_time.cfg, and ends the
''' application.
''' </summary>
Public Class Form12
    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strFilePath As String
        Dim strFilePath2 As String
        Dim strFilePath3 As String
        Dim strFilePath4 As String
        Dim file_name As String = ""
        Dim Inif As String
        Dim recmode As String
        Dim recquality As String
        Dim recled As String
        Dim use_recled As String
        Dim Sleeptime As String
        Dim Sleepwave As String

        Form1.Close()

        ToolTip1.SetToolTip(Option1, "Linear PCM high quality recording")
        ToolTip1.SetToolTip(Option2, "Ultra high quality recording")
        ToolTip1.SetToolTip(Option3, "high quality recording")
        ToolTip1.SetToolTip(Option4, "Long time recording")
        ToolTip1.SetToolTip(Option5, "Very long time recording")
        ToolTip1.SetToolTip(Option41, "Recording LED : Off")
        ToolTip1.SetToolTip(Option42, "Recording LED : Blink with 5 seconds interval")

        ' Label1 is refreshed by Timer1_Tick at this interval, ten times a second, while the timer
        ' runs.
        Timer1.Interval = 100

        strFilePath = "\norleto_setting.ini"
        strFilePath2 = "\norleto_setting.bak"
        strFilePath3 = "\system_setting.ini"
        strFilePath4 = "\system_setting.bak"

        ' Search the drive root in a fixed order: norleto .ini, then its .bak, then the system
        ' .ini, then its .bak. The Hidden flag makes Dir also match hidden files. If none of the
        ' four exist, file_name stays empty.
        If Dir(strFilePath, FileAttribute.Hidden) = "" Then
            If Dir(strFilePath2, FileAttribute.Hidden) = "" Then
                If Dir(strFilePath3, FileAttribute.Hidden) = "" Then
                    If Dir(strFilePath4, FileAttribute.Hidden) = "" Then
                    Else
                        file_name = strFilePath4
                    End If
                Else
                    file_name = strFilePath3
                End If
            Else
                file_name = strFilePath2
            End If
        Else
            file_name = strFilePath
        End If


        ' Only the first line of the file is read, and each setting is one character at a fixed
        ' 1-based position, taken with Mid. When the line is shorter than a position, Mid returns
        ' an empty string, and the Select Case blocks below then fall to their error branch.
        FileOpen(1, file_name, OpenMode.Input)
        Inif = LineInput(1)
        ' The 15 characters from position 33 are only shown in TextBox1. Button1_Click keeps
        ' positions 32 to 47 as one block when it writes the line back, so this text survives a
        ' save unchanged.
        Dim String_BNo As String = Mid(Inif, 33, 15)

        recmode = Mid(Inif, 3, 1)
        Sleeptime = Mid(Inif, 4, 1)
        Sleepwave = Mid(Inif, 5, 1)
        Dim String_1M As String = Mid(Inif, 6, 1)
        Dim String_2M As String = Mid(Inif, 7, 1)
        Dim String_3M As String = Mid(Inif, 8, 1)
        Dim String_1S As String = Mid(Inif, 9, 1)
        Dim String_2S As String = Mid(Inif, 10, 1)
        Dim String_3S As String = Mid(Inif, 11, 1)
        Dim String_1D As String = Mid(Inif, 12, 1)
        Dim String_2D As String = Mid(Inif, 13, 1)
        Dim String_3D As String = Mid(Inif, 14, 1)
        use_recled = Mid(Inif, 15, 1)
        Dim sleepmode As String = Mid(Inif, 16, 1)
        recquality = Mid(Inif, 18, 1)
        Dim rec_on_dis As String = Mid(Inif, 19, 1)
        Dim vienable As String = Mid(Inif, 20, 1)
        Dim line_pause As String = Mid(Inif, 21, 1)
        Dim input_gain As String = Mid(Inif, 22, 1)
        Dim rec_complete As String = Mid(Inif, 23, 1)
        Dim sub_folder As String = Mid(Inif, 24, 1)
        Dim encryption As String = Mid(Inif, 25, 1)
        Dim chk_diskob As String = Mid(Inif, 26, 1)
        Dim clip As String = Mid(Inif, 27, 1)
        Dim longrec As String = Mid(Inif, 28, 1)
        Dim pin_lang As String = Mid(Inif, 29, 1)
        recled = Mid(Inif, 30, 1)
        Dim recdog As String = Mid(Inif, 31, 1)

        FileClose(1)

        TextBox1.Text = String_BNo

        ' The one-character value is compared with the Case numbers as text.
        ' Codes 8 and 9 disable choices instead of hiding them.
        Select Case recmode
            ' Code 0 hides the whole quality frame. Button1_Click then writes quality "0" whatever
            ' option is checked.
            Case 0
                Frame1.Visible = False
            Case 1
                'nomal mode
            Case 2
                Option5.Visible = False
            Case 3
                Option4.Visible = False
                Option5.Visible = False
            Case 4
                Option3.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case 5
                Option1.Visible = False
            Case 6
                Option1.Visible = False
                Option5.Visible = False
            Case 7
                Option1.Visible = False
                Option4.Visible = False
                Option5.Visible = False
            Case 8
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 9
                Option2.Enabled = False
            Case Else
                ' End stops the whole application at once, so a bad code leaves no half-set form
                ' open.
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_recled
            Case 0
                Option41.Enabled = False
                Option42.Enabled = False
                Frame11.Enabled = False
                ' With the LED choice turned off, the quality frame is narrowed to 280.
                Frame1.Width = 280
            Case 1
                'normal mode
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' Only one option can be checked, so this selects the saved quality. An option hidden by
        ' recmode can still be checked here when the saved code points at it.
        Select Case recquality
            Case 0
                Option1.Checked = True
            Case 1
                Option2.Checked = True
            Case 2
                Option3.Checked = True
            Case 3
                Option4.Checked = True
            Case 4
                Option5.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' recled holds the current LED choice and use_recled only says whether the choice is
        ' offered.
        Select Case recled
            Case 0
                Option41.Checked = True
            Case 1
                Option42.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

    End Sub

    ''' <summary>
    ''' Saves the form's choices by rewriting the settings line and then ends the program, so the
    ''' new values take effect on the next start. Only positions 18 to 31 change. The quality and
    ''' LED codes come from the form, and the other twelve are always written as "0".
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim strFilePath As String
        Dim strFilePath2 As String
        Dim strFilePath3 As String
        Dim strFilePath4 As String
        Dim file_name As String = ""
        Dim file As String
        Dim fileNo As Integer
        Dim Inif As String
        Dim String_BNo As String
        Dim String_Vol As String
        Dim recquality As String
        Dim recled As String

        Dim String_1S As String
        Dim String_2S As String
        Dim String_3S As String
        Dim String_1D As String
        Dim unuse1 As String
        Dim sub_folder As String
        Dim encryption As String
        Dim chk_diskob As String
        Dim clip As String
        Dim longrec As String
        Dim pin_lang As String
        Dim recdog As String
        Dim tmp_ini As String

        strFilePath = "\norleto_setting.ini"
        strFilePath2 = "\norleto_setting.bak"
        strFilePath3 = "\system_setting.ini"
        strFilePath4 = "\system_setting.bak"

        If Dir(strFilePath, FileAttribute.Hidden) = "" Then
            If Dir(strFilePath2, FileAttribute.Hidden) = "" Then
                If Dir(strFilePath3, FileAttribute.Hidden) = "" Then
                    If Dir(strFilePath4, FileAttribute.Hidden) = "" Then
                    Else
                        file_name = strFilePath4
                    End If
                Else
                    file_name = strFilePath3
                End If
            Else
                file_name = strFilePath2
            End If
        Else
            file_name = strFilePath
        End If


        ' The file is searched and read again rather than kept from Load, so the kept parts come
        ' from the file as it is at click time.
        FileOpen(1, file_name, OpenMode.Input)
        Inif = LineInput(1)
        String_BNo = Mid(Inif, 1, 17)
        String_Vol = Mid(Inif, 32, 16)
        FileClose(1)

        ' When the frame is visible but no option is checked, the code "9" is written. Load treats
        ' 9 as an error for quality and ends the application on the next start.
        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                recquality = "0"
            ElseIf Option2.Checked Then
                recquality = "1"
            ElseIf Option3.Checked Then
                recquality = "2"
            ElseIf Option4.Checked Then
                recquality = "3"
            ElseIf Option5.Checked Then
                recquality = "4"
            Else
                recquality = "9"
            End If
        Else
            recquality = "0"
        End If

        sub_folder = "0"
        ' Load disables Frame11 rather than hiding it when use_recled is 0. This test therefore
        ' does not follow that setting, and recled still comes from whichever LED option is
        ' checked.
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                recled = "0"
            ElseIf Option42.Checked Then
                recled = "1"
            Else
                recled = "9"
            End If
        Else
            recled = "0"
        End If
        encryption = "0"
        chk_diskob = "0"
        clip = "0"
        longrec = "0"
        pin_lang = "0"
        String_1S = "0"
        String_2S = "0"
        String_3S = "0"
        unuse1 = "0"
        recdog = "0"
        String_1D = "0"

        ' The order sets each field's position in the saved line, starting at 18. Example: with
        ' Option3 and Option42 checked, tmp_ini is "2" followed by eleven "0", then "1", then "0",
        ' giving "20000000000010". Quality lands at position 18 and the LED code at position 30.
        tmp_ini = recquality + sub_folder + encryption + chk_diskob + clip + longrec + pin_lang + String_1S + String_2S + String_3S + unuse1 + recdog + recled + String_1D

        file = "\date_time.cfg"
        fileNo = FreeFile()
        FileOpen(1, file, OpenMode.Output)
        ' The current time in the form "yyyy MM dd HH mm ss" is followed by the letter E and the
        ' 14 codes.
        Print(fileNo, Format(Now, "yyyy MM dd HH mm ss") + "E" + tmp_ini)
        FileClose(1)

        ' Whichever file was read, the new line always goes to the .bak of the same pair. The
        ' attribute is set to Normal before rewriting an existing .bak and set back to Hidden
        ' afterwards.
        Select Case file_name
            Case strFilePath
                If Dir(strFilePath2, FileAttribute.Hidden) = "" Then
                    FileOpen(1, strFilePath2, OpenMode.Output)
                    ' The record is 17 kept characters, then the 14 new ones, then the 16
                    ' characters from position 32. The new values fill positions 18 to 31, and
                    ' everything from position 32 keeps its place. The LED code lands at position
                    ' 30, which Load reads back as recled.
                    Print(fileNo, String_BNo + tmp_ini + String_Vol)
                    FileClose(1)
                    SetAttr(strFilePath2, FileAttribute.Hidden)
                Else
                    SetAttr(strFilePath2, FileAttribute.Normal)
                    FileOpen(1, strFilePath2, OpenMode.Output)
                    Print(fileNo, String_BNo + tmp_ini + String_Vol)
                    FileClose(1)
                    SetAttr(strFilePath2, FileAttribute.Hidden)
                End If
                ' Once the .bak holds the new line, the .ini it came from is deleted. The next
                ' Load then finds no .ini and reads the .bak instead.
                If Dir(strFilePath, FileAttribute.Hidden) <> "" Then
                    SetAttr(strFilePath, FileAttribute.Normal)
                    Kill(strFilePath)
                End If
            ' When the .bak was the source, it is rewritten in place, and no .ini exists to
            ' delete.
            Case strFilePath2
                SetAttr(strFilePath2, FileAttribute.Normal)
                FileOpen(1, strFilePath2, OpenMode.Output)
                Print(fileNo, String_BNo + tmp_ini + String_Vol)
                FileClose(1)
                SetAttr(strFilePath2, FileAttribute.Hidden)
            ' The system pair is handled the same way as the norleto pair: the new line goes to
            ' system_setting.bak and system_setting.ini is then deleted.
            Case strFilePath3
                If Dir(strFilePath4, FileAttribute.Hidden) = "" Then
                    FileOpen(1, strFilePath4, OpenMode.Output)
                    Print(fileNo, String_BNo + tmp_ini + String_Vol)
                    FileClose(1)
                    SetAttr(strFilePath4, FileAttribute.Hidden)
                Else
                    SetAttr(strFilePath4, FileAttribute.Normal)
                    FileOpen(1, strFilePath4, OpenMode.Output)
                    Print(fileNo, String_BNo + tmp_ini + String_Vol)
                    FileClose(1)
                    SetAttr(strFilePath4, FileAttribute.Hidden)
                End If
                If Dir(strFilePath3, FileAttribute.Hidden) <> "" Then
                    SetAttr(strFilePath3, FileAttribute.Normal)
                    Kill(strFilePath3)
                End If
            Case strFilePath4
                SetAttr(strFilePath4, FileAttribute.Normal)
                FileOpen(1, strFilePath4, OpenMode.Output)
                Print(fileNo, String_BNo + tmp_ini + String_Vol)
                FileClose(1)
                SetAttr(strFilePath4, FileAttribute.Hidden)
            ' An empty file_name, meaning none of the four files was found, matches no case, and
            ' the program ends without writing a settings file.
            Case Else
                End
        End Select
        End
    End Sub
    ''' <summary>
    ''' Shows the current date and time on each tick. The 100 ms interval is set in Load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub
End Class
