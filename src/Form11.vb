''' <summary>
''' Lets the user view and change a recorder's settings stored in a fixed-width line at the root of
''' the current drive. Load finds the first existing file among four candidates and reads its first
''' line. It uses single-digit flags in that line to hide or disable option groups, then checks the
''' radio buttons that match the stored values. Button1_Click finds the file again and rebuilds the
''' line, keeping the outer fields and replacing the settings digits with the selections. It also
''' writes a timestamped copy of those digits to date_time.cfg, then saves the line to the hidden
''' .bak companion and ends the program.
''' </summary>
Public Class Form11
    Private Sub Form11_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Form1.Close()
        Me.ToolTip1.SetToolTip(Option1, "Linear PCM high quality recording")
        Me.ToolTip1.SetToolTip(Option2, "Ultra high quality recording")
        Me.ToolTip1.SetToolTip(Option3, "high quality recording")
        Me.ToolTip1.SetToolTip(Option4, "Long time recording")
        Me.ToolTip1.SetToolTip(Option5, "Very long time recording")

        Me.ToolTip1.SetToolTip(Option7, "Response to very low sound")
        Me.ToolTip1.SetToolTip(Option8, "Response to low sound")
        Me.ToolTip1.SetToolTip(Option9, "Normal setting")
        Me.ToolTip1.SetToolTip(Option10, "Response to loud sound")
        Me.ToolTip1.SetToolTip(Option11, "Response to very loud sound")

        Me.ToolTip1.SetToolTip(Option34, "Turning off sound detection")
        Me.ToolTip1.SetToolTip(Option35, "Turning on sound detection")

        Me.ToolTip1.SetToolTip(Option41, "Recording LED : Off")
        Me.ToolTip1.SetToolTip(Option42, "Recording LED : Blink with 5 seconds interval")

        ' Ticks every 100 ms, and each tick redraws the clock in Label1. Setting Interval alone
        ' does not start the timer.
        Timer1.Interval = 100

        ' These four names and their order must match Button1_Click, because that method picks
        ' where to save by which of these names was read.
        Dim read_ini_file_name_01 As String
        Dim read_ini_file_name_02 As String
        Dim read_ini_file_name_03 As String
        Dim read_ini_file_name_04 As String

        Dim read_ini_file_name As String = ""
        Dim Read_String As String
        Dim read_voice As String
        Dim use_vos_lvl As String
        Dim use_vos As String
        Dim use_recled As String
        Dim read_rec_mode As String
        Dim read_vos_lvl As String
        Dim read_vos_use As String
        Dim read_recled As String
        Dim read_version As String

        '############
        '# File Create
        '############


        read_ini_file_name_01 = "\norleto_setting.ini"
        read_ini_file_name_02 = "\norleto_setting.bak"
        read_ini_file_name_03 = "\system_setting.ini"
        read_ini_file_name_04 = "\system_setting.bak"


        ' Search order is norleto_setting.ini, its .bak, system_setting.ini, then its .bak, all at
        ' the root of the current drive. Passing Hidden to Dir also matches normal files. If none
        ' of the four exists, the name stays empty.
        If Dir(read_ini_file_name_01, FileAttribute.Hidden) = "" Then
            If Dir(read_ini_file_name_02, FileAttribute.Hidden) = "" Then
                If Dir(read_ini_file_name_03, FileAttribute.Hidden) = "" Then
                    If Dir(read_ini_file_name_04, FileAttribute.Hidden) = "" Then
                    Else
                        read_ini_file_name = read_ini_file_name_04
                    End If
                Else
                    read_ini_file_name = read_ini_file_name_03
                End If
            Else
                read_ini_file_name = read_ini_file_name_02
            End If
        Else
            read_ini_file_name = read_ini_file_name_01
        End If


        FileOpen(1, read_ini_file_name, OpenMode.Input)

        Read_String = LineInput(1)


        ' Fixed layout of the first line: characters 3, 4, 10 and 15 say which option groups
        ' exist. Characters 18, 19, 25 and 30 hold the current mode, level, detection and LED
        ' values. Characters 33 to 47 are shown as text in TextBox1.
        read_version = Mid(Read_String, 33, 15)
        read_voice = Mid(Read_String, 3, 1)
        use_vos_lvl = Mid(Read_String, 4, 1)
        use_vos = Mid(Read_String, 10, 1)
        use_recled = Mid(Read_String, 15, 1)
        read_rec_mode = Mid(Read_String, 18, 1)
        read_vos_lvl = Mid(Read_String, 19, 1)
        read_vos_use = Mid(Read_String, 25, 1)
        read_recled = Mid(Read_String, 30, 1)


        FileClose(1)
        TextBox1.Text = read_version


        ' Each flag is a one-character string compared against integer cases, so the character is
        ' converted to a number, and "3" matches Case 3. Any other value shows the error box, and
        ' End stops the whole application, not just this form.
        Select Case read_voice

            Case 0
                ' With Frame1 hidden, Button1_Click saves "0" as the recording mode whatever is
                ' checked.
                Frame1.Visible = False
            Case 1
            Case 2
                Option5.Visible = False     'SP/LP
            Case 3
                Option4.Visible = False     'HQ/SP/LP
                Option5.Visible = False     'HQ/SP/LP
            Case 4
                Option3.Visible = False     'XHQ/HQ/SP/LP    
                Option4.Visible = False     'XHQ/HQ/SP/LP
                Option5.Visible = False     'XHQ/HQ/SP/LP
            Case 5
                Option1.Visible = False     'PCM
            Case 6
                Option1.Visible = False     'PCM
                Option5.Visible = False     'HQ/SP/LP
            Case 7
                Option1.Visible = False     'XHQ/HQ/SP/LP
                Option4.Visible = False     'XHQ/HQ/SP/LP
                Option5.Visible = False     'XHQ/HQ/SP/LP
            Case 8
                ' Cases 8 and 9 disable options instead of hiding them, so they stay on screen but
                ' cannot be chosen.
                Option2.Enabled = False
                Option4.Enabled = False
                Option5.Enabled = False
            Case 9
                Option2.Enabled = False
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        ' With Frame8 hidden, the saved detection on/off digit becomes "0".
        Select Case use_vos
            Case 0
                Frame8.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_vos_lvl
            Case 0
                Frame2.Visible = False
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case use_recled
            Case 0
                Option41.Enabled = False
                Option42.Enabled = False
                Frame11.Enabled = False
                ' Narrows Frame1 to 280 so it takes less width when the LED group is disabled.
                Frame1.Width = 280
            Case 1
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        ' This check runs even when Frame1 was hidden above, so position 18 must still hold 0 to 4
        ' or loading stops.
        Select Case read_rec_mode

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

        Select Case read_vos_use

            Case 0
                Option34.Checked = True
            Case 1
                Option35.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select

        Select Case read_vos_lvl

            Case 0
                Option7.Checked = True
            Case 1
                Option8.Checked = True
            Case 2
                Option9.Checked = True
            Case 3
                Option10.Checked = True
            Case 4
                Option11.Checked = True
            Case Else
                MsgBox("Norleto_setting.ini File Error")
                End
        End Select


        Select Case read_recled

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
    ''' Rebuilds the settings line from the current selections, writes it to disk and then
    ''' terminates the program.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim file As String
        Dim fileNo As Integer

        Dim read_ini_file_name_01 As String
        Dim read_ini_file_name_02 As String
        Dim read_ini_file_name_03 As String
        Dim read_ini_file_name_04 As String

        Dim read_ini_file_name As String = ""
        Dim Read_String As String

        Dim Frame_Sub_001 As String
        Dim Frame_Sub_002 As String
        Dim Frame_Sub_003 As String
        Dim Frame_Sub_004 As String
        Dim Frame_Sub_005 As String
        Dim Frame_Sub_006 As String

        Dim Frame_Sub_009 As String
        Dim Frame_Sub_010 As String
        Dim Frame_Sub_012 As String
        Dim Frame_Sub_013 As String
        Dim Frame_Sub_014 As String
        Dim Frame_Sub_015 As String
        Dim Frame_Sub_016 As String
        Dim Frame_Sub_017 As String
        Dim Frame_Sub_018 As String

        Dim Frame_Sub_032 As String

        Dim Send_Frame_Sub_FF As String


        '############
        '# File Create
        '############


        read_ini_file_name_01 = "\norleto_setting.ini"
        read_ini_file_name_02 = "\norleto_setting.bak"
        read_ini_file_name_03 = "\system_setting.ini"
        read_ini_file_name_04 = "\system_setting.bak"


        ' Repeats Load's search so read_ini_file_name names the file whose line is being
        ' rewritten. The Select at the end branches on that name.
        If Dir(read_ini_file_name_01, FileAttribute.Hidden) = "" Then
            If Dir(read_ini_file_name_02, FileAttribute.Hidden) = "" Then
                If Dir(read_ini_file_name_03, FileAttribute.Hidden) = "" Then
                    If Dir(read_ini_file_name_04, FileAttribute.Hidden) = "" Then
                    Else
                        read_ini_file_name = read_ini_file_name_04
                    End If
                Else
                    read_ini_file_name = read_ini_file_name_03
                End If
            Else
                read_ini_file_name = read_ini_file_name_02
            End If
        Else
            read_ini_file_name = read_ini_file_name_01
        End If

        '############
        '# Date_Time Read
        '############
        FileOpen(1, read_ini_file_name, OpenMode.Input)
        Read_String = LineInput(1)

        ' Characters 1 to 17 and 32 to 47 are copied unchanged. The 14 digits built below fill
        ' positions 18 to 31 in between, so the saved line keeps the layout Load parses.
        Frame_Sub_001 = Mid(Read_String, 1, 17)
        Frame_Sub_032 = Mid(Read_String, 32, 16)
        FileClose(1)


        '############
        '# Date_Time.cfg Create
        '############


        If Frame1.Visible = True Then
            If Option1.Checked = True Then
                Frame_Sub_002 = "0"
            ElseIf Option2.Checked = True Then
                Frame_Sub_002 = "1"
            ElseIf Option3.Checked = True Then
                Frame_Sub_002 = "2"
            ElseIf Option4.Checked = True Then
                Frame_Sub_002 = "3"
            ElseIf Option5.Checked = True Then
                Frame_Sub_002 = "4"
            Else
                Frame_Sub_002 = "9"
            End If
        Else
            Frame_Sub_002 = "0"
        End If

        If Frame8.Visible = True Then
            If Option34.Checked = True Then
                Frame_Sub_012 = "0"
            ElseIf Option35.Checked = True Then
                Frame_Sub_012 = "1"
            Else
                Frame_Sub_012 = "9"
            End If
        Else
            Frame_Sub_012 = "0"
        End If

        If Frame2.Visible = True Then
            If Option7.Checked = True Then
                Frame_Sub_003 = "0"
            ElseIf Option8.Checked = True Then
                Frame_Sub_003 = "1"
            ElseIf Option9.Checked = True Then
                Frame_Sub_003 = "2"
            ElseIf Option10.Checked = True Then
                Frame_Sub_003 = "3"
            ElseIf Option11.Checked = True Then
                Frame_Sub_003 = "4"
            Else
                Frame_Sub_003 = "9"
            End If
        Else
            Frame_Sub_003 = "0"
        End If

        ' Load only disables Frame11 and never hides it, so the digit saved here comes from
        ' whichever LED option is checked.
        If Frame11.Visible = True Then
            If Option41.Checked = True Then
                Frame_Sub_015 = "0"
            ElseIf Option42.Checked = True Then
                Frame_Sub_015 = "1"
            Else
                Frame_Sub_015 = "9"
            End If
        Else
            Frame_Sub_015 = "0"
        End If


        ' These positions are not edited on this form and are always written as "0".
        Frame_Sub_004 = "0"
        Frame_Sub_005 = "0"
        Frame_Sub_006 = "0"

        Frame_Sub_009 = "0"
        Frame_Sub_010 = "0"

        Frame_Sub_013 = "0"
        Frame_Sub_014 = "0"
        Frame_Sub_017 = "0"
        Frame_Sub_018 = "0"
        Frame_Sub_016 = "0"


        ' The digits land at these positions: mode at 18, level at 19, detection at 25, LED at 30.
        ' For example, mode Option3 ("2"), level Option9 ("2"), detection on ("1") and LED blink
        ' ("1") give 22000001000010.
        Send_Frame_Sub_FF = Frame_Sub_002 & Frame_Sub_003 & Frame_Sub_004 & Frame_Sub_005 & Frame_Sub_006 & Frame_Sub_009 & Frame_Sub_010 & Frame_Sub_012 & Frame_Sub_013 & Frame_Sub_014 & Frame_Sub_017 & Frame_Sub_018 & Frame_Sub_015 & Frame_Sub_016


        '############
        '# Date_Time Create
        '############
        file = "\date_time.cfg"
        ' The timestamp uses spaces between its fields and is followed by "E" and the same 14
        ' digits. Print adds no line terminator to what it writes.
        fileNo = FreeFile()
        FileOpen(1, file, OpenMode.Output)
        Print(fileNo, Format(Now(), "yyyy MM dd HH mm ss") & "E" & Send_Frame_Sub_FF)
        FileClose(1)

        '############
        '# File Write
        '############

        Select Case read_ini_file_name
            ' When the .ini was read, the new line goes to the .bak, and then the .ini is deleted.
            ' On the next search the .ini is missing, so the .bak becomes the file that gets
            ' loaded.
            Case read_ini_file_name_01
                If Dir(read_ini_file_name_02, FileAttribute.Hidden) = "" Then
                    FileOpen(1, read_ini_file_name_02, OpenMode.Output)
                    Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                    FileClose(1)
                    SetAttr(read_ini_file_name_02, FileAttribute.Hidden)
                Else
                    ' The existing .bak is hidden, so its attribute is reset to Normal before it
                    ' is reopened for output and set back to Hidden afterwards.
                    SetAttr(read_ini_file_name_02, FileAttribute.Normal)
                    FileOpen(1, read_ini_file_name_02, OpenMode.Output)
                    Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                    FileClose(1)
                    SetAttr(read_ini_file_name_02, FileAttribute.Hidden)
                End If

                ' The delete runs only after the .bak has been written and closed, so the .ini is
                ' removed only once its replacement exists.
                If Dir(read_ini_file_name_01, FileAttribute.Hidden) <> "" Then
                    SetAttr(read_ini_file_name_01, FileAttribute.Normal)
                    Kill(read_ini_file_name_01)
                End If

            ' When the .bak was the source, it is overwritten in place, and no .ini is recreated.
            Case read_ini_file_name_02
                SetAttr(read_ini_file_name_02, FileAttribute.Normal)
                FileOpen(1, read_ini_file_name_02, OpenMode.Output)
                Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                FileClose(1)
                SetAttr(read_ini_file_name_02, FileAttribute.Hidden)

            ' Same pattern as the norleto pair: write the system_setting.bak, hide it, then delete
            ' system_setting.ini.
            Case read_ini_file_name_03
                If Dir(read_ini_file_name_04, FileAttribute.Hidden) = "" Then
                    FileOpen(1, read_ini_file_name_04, OpenMode.Output)
                    Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                    FileClose(1)
                    SetAttr(read_ini_file_name_04, FileAttribute.Hidden)
                Else
                    SetAttr(read_ini_file_name_04, FileAttribute.Normal)
                    FileOpen(1, read_ini_file_name_04, OpenMode.Output)
                    Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                    FileClose(1)
                    SetAttr(read_ini_file_name_04, FileAttribute.Hidden)
                End If

                If Dir(read_ini_file_name_03, FileAttribute.Hidden) <> "" Then
                    SetAttr(read_ini_file_name_03, FileAttribute.Normal)
                    Kill(read_ini_file_name_03)
                End If

            Case read_ini_file_name_04
                SetAttr(read_ini_file_name_04, FileAttribute.Normal)
                FileOpen(1, read_ini_file_name_04, OpenMode.Output)
                Print(fileNo, Frame_Sub_001 & Send_Frame_Sub_FF & Frame_Sub_032)
                FileClose(1)
                SetAttr(read_ini_file_name_04, FileAttribute.Hidden)

            ' After any branch, the End below the Select terminates the program, so a completed
            ' save closes the whole application.
            Case Else
                End
        End Select

        End

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Shows the current time with slashes and colons, unlike the space-separated timestamp
        ' written to date_time.cfg.
        Label1.Text = Format(Now(), "yyyy/MM/dd HH:mm:ss")
    End Sub
End Class
