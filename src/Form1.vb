''' <summary>
''' Startup form that picks which screen the program opens by reading a settings line from a file at
''' the root of the current drive. On load it clears the attributes of the \VOICE folder, finds the
''' first existing settings file among four candidates, and reads only that file's first line. The
''' first character picks a form family and the second character narrows the choice. For one
''' language value, four-character codes built from fixed columns further along the line decide
''' between two forms. When a form is chosen, this one hides and that one shows; otherwise this form
''' stays up with a clock label, and its button writes the current time to a file and ends the
''' program.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Load runs once as the form starts, so every choice here comes from the file's content at
    ''' start-up; editing the file later has no effect until the next run.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every path starts with a backslash, so it resolves against the root of the current drive
        ' rather than the program folder.
        Dim folder As String = "\VOICE"
        Dim filename1 As String = "\norleto_setting.ini"
        Dim filename1b As String = "\norleto_setting.bak"
        Dim filename2 As String = "\system_setting.ini"
        Dim filename2b As String = "\system_setting.bak"
        ' The attribute mask lets Dir match the folder even when it is hidden, system or
        ' read-only; an empty result means the folder is absent, and it is then left alone.
        If Dir(folder, vbHidden + vbDirectory + vbSystem + vbReadOnly) <> "" Then  'if hidden folder
            ' vbNormal clears the hidden, system and read-only flags together, leaving the folder
            ' visible and writable.
            SetAttr(folder, vbNormal)
        End If
        Dim fname As String = ""
        ' First match wins, in this order: norleto_setting.ini, its .bak, system_setting.ini, its
        ' .bak. vbHidden makes Dir also find hidden files as well as normal ones.
        If Dir(filename1, vbHidden) = "" Then 'if there's no file, Look for .bak file
            If Dir(filename1b, vbHidden) = "" Then
                If Dir(filename2, vbHidden) = "" Then
                    If Dir(filename2b, vbHidden) <> "" Then
                        fname = filename2b
                    End If
                Else
                    fname = filename2
                End If
            Else
                fname = filename1b
            End If
        Else
            fname = filename1
        End If
        ' None of the four settings files exists, so the form stays shown and the timer interval
        ' is set to 100 ms, which refreshes the clock label ten times a second whenever the timer
        ' runs.
        If fname = "" Then
            Timer1.Interval = 100
            Exit Sub
        End If

        ' File number 1 is fixed here and is closed again before the dispatch, so it is free when
        ' Button1_Click runs later.
        FileOpen(1, fname, OpenMode.Input) 'Open File and Read in data

        ' Only the first line of the file is read, and an empty file makes LineInput raise an
        ' error here.
        Dim temp As String = LineInput(1)
        ' Mid is 1-based and returns a shorter or empty string when the line ends before the
        ' requested column, so a short line gives empty fields rather than an error.
        Dim boardnum As String = Mid(temp, 1, 1)
        ' language spans columns 1 and 2, so it repeats boardnum as its first character; for
        ' example, a line starting "73" gives boardnum "7" and language "73".
        Dim language As String = Mid(temp, 1, 2)
        Dim checksumF As String = Mid(temp, 51, 1)
        Dim checksumS As String = Mid(temp, 52, 1)
        Dim checksumT As String = Mid(temp, 55, 1)
        Dim checksumFi As String = Mid(temp, 58, 1)
        Dim checksumSi As String = Mid(temp, 61, 1)
        Dim checksumF_check As String
        ' The second code's digits sit in columns 54, 57, 60 and 63, two columns to the right of
        ' the first code's digits.
        Dim checksumS_check As String = Mid(temp, 54, 1)
        Dim checksumT_check As String = Mid(temp, 57, 1)
        Dim checksumFi_check As String = Mid(temp, 60, 1)
        Dim checksumSi_check As String = Mid(temp, 63, 1)
        FileClose(1)

        ' Builds a four-character code from columns 52, 55, 58 and 61; for example, those columns
        ' holding 1, 6, 0 and 5 give "1605". If the line ends before column 61, the code comes out
        ' shorter and matches neither "1605" nor "0000".
        checksumF_check = checksumS + checksumT + checksumFi + checksumSi
        ' Built the same way from columns 54, 57, 60 and 63, and only consulted when the first
        ' code is "0000".
        Dim checksumS_check_2 As String = checksumS_check + checksumT_check + checksumFi_check + checksumSi_check

        ' boardnum is one character from column 1. All cases compare it as text (0 to 9 as
        ' "0" to "9"), with upper and lower case letters listed separately.
        Select Case boardnum
            ' Hiding rather than closing keeps the startup form alive, so the application keeps
            ' running while the chosen form is shown. Board values 0 and 1 both open Form2.
            Case 0 'standard
                Me.Hide()
                Form2.Show()
            Case 1 '1TV'
                Me.Hide()
                Form2.Show()
            Case 2 'elevator'
                Me.Hide()
                Form10.Show()
            Case 3 'Screen Window'
                Me.Hide()
                Form11.Show()
            Case 4 '2TV'
                Me.Hide()
                Form12.Show()
            Case 5 '2TV2'
                Me.Hide()
                Form13.Show()
            Case 6 'new 12 key board'
                Me.Hide()
                Form15.Show()
            Case 7 'new 12 key board'
                ' The first character of language is "7" here, so only the second character
                ' varies: "70" opens Form16, while "71" and "72" both open Form17. Any other
                ' second character shows nothing and leaves this form visible.
                Select Case language
                    Case 70 'English
                        Me.Hide()
                        Form16.Show()
                    Case 71
                        Me.Hide()
                        Form17.Show()
                    Case 72
                        Me.Hide()
                        Form17.Show()
                    Case 73
                        ' "1605" opens Form18 directly, and any value other than "1605" or "0000"
                        ' opens nothing.
                        Select Case checksumF_check
                            Case "1605"
                                Me.Hide()
                                Form18.Show()
                            Case "0000"
                                ' With the first code at "0000", "8967" in the second code opens
                                ' Form18 and "0000" opens Form19; any other value leaves this form
                                ' shown.
                                Select Case checksumS_check_2
                                    Case "8967"
                                        Me.Hide()
                                        Form18.Show()
                                    Case "0000"
                                        Me.Hide()
                                        Form19.Show()
                                End Select
                        End Select
                End Select
            ' From here on, each board character opens Form15 only when column 2 of the line is
            ' "0"; with any other second character nothing is shown and this form stays visible.
            Case 8 'new 12 key board'
                If language = "80" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case 9 'new 12 key board'
                If language = "90" Then
                    Me.Hide()
                    Form15.Show()
                End If

            ' Each letter case follows the same pattern as 8 and 9: language must be that letter
            ' followed by "0". For example, a line starting "k0" opens Form15, while "k1" opens
            ' nothing.
            Case "a" 'new 12 key board'
                If language = "a0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "b" 'new 12 key board'
                If language = "b0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "c" 'new 12 key board'
                If language = "c0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "d" 'new 12 key board'
                If language = "d0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "e" 'new 12 key board'
                If language = "e0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "f" 'new 12 key board'
                If language = "f0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "g" 'new 12 key board'
                If language = "g0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "h" 'new 12 key board'
                If language = "h0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "i" 'new 12 key board'
                If language = "i0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "j" 'new 12 key board'
                If language = "j0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "k" 'new 12 key board'
                If language = "k0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "l" 'new 12 key board'
                If language = "l0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "m" 'new 12 key board'
                If language = "m0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "n" 'new 12 key board'
                If language = "n0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "o" 'new 12 key board'
                If language = "o0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "p" 'new 12 key board'
                If language = "p0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "q" 'new 12 key board'
                If language = "q0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "r" 'new 12 key board'
                If language = "r0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "s" 'new 12 key board'
                If language = "s0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "t" 'new 12 key board'
                If language = "t0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "u" 'new 12 key board'
                If language = "u0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "v" 'new 12 key board'
                If language = "v0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "w" 'new 12 key board'
                If language = "w0" Then
                    Me.Hide()
                    Form15.Show()
                End If
            Case "x" 'new 12 key board'
                If language = "x0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "y" 'new 12 key board'
                If language = "y0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "z" 'new 12 key board'
                If language = "z0" Then
                    Me.Hide()
                    Form15.Show()
                End If
            ' The upper-case branches repeat the lower-case pattern, so a line starting "K0"
            ' reaches this group and still ends at Form15.
            Case "A" 'new 12 key board'
                If language = "A0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "B" 'new 12 key board'
                If language = "B0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "C" 'new 12 key board'
                If language = "C0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "D" 'new 12 key board'
                If language = "D0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "E" 'new 12 key board'
                If language = "E0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "F" 'new 12 key board'
                If language = "F0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "G" 'new 12 key board'
                If language = "G0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "H" 'new 12 key board'
                If language = "H0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "I" 'new 12 key board'
                If language = "I0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "J" 'new 12 key board'
                If language = "J0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "K" 'new 12 key board'
                If language = "K0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "L" 'new 12 key board'
                If language = "L0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "M" 'new 12 key board'
                If language = "M0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "N" 'new 12 key board'
                If language = "N0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "O" 'new 12 key board'
                If language = "O0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "P" 'new 12 key board'
                If language = "P0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "Q" 'new 12 key board'
                If language = "Q0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "R" 'new 12 key board'
                If language = "R0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "S" 'new 12 key board'
                If language = "S0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "T" 'new 12 key board'
                If language = "T0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "U" 'new 12 key board'
                If language = "U0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "V" 'new 12 key board'
                If language = "V0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "W" 'new 12 key board'
                If language = "W0" Then
                    Me.Hide()
                    Form15.Show()
                End If
            Case "X" 'new 12 key board'
                If language = "X0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "Y" 'new 12 key board'
                If language = "Y0" Then
                    Me.Hide()
                    Form15.Show()
                End If

            Case "Z" 'new 12 key board'
                If language = "Z0" Then
                    Me.Hide()
                    Form15.Show()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Saves the current time and then ends the whole program, whichever forms are open.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Root-relative, like the settings files read in Load.
        Dim filename As String = "\date_time.cfg"
        ' With no other file open, FreeFile returns 1, the same number FileOpen uses below, so
        ' Print writes to the file opened here.
        Dim fnum As Integer = FreeFile()
        ' Output mode creates the file or replaces its contents, so the file holds only the latest
        ' saved time.
        FileOpen(1, filename, OpenMode.Output) 'Open File and Save data
        ' Writes six space-separated fields: year, month, day, 24-hour hour, minute and second,
        ' with month through second zero-padded to two digits. Print adds no line break.
        Print(fnum, Format(Now, "yyyy MM dd HH mm ss"))
        ' Closing first flushes the text to disk; End then stops the whole program at once,
        ' including any form opened in Load.
        FileClose(1)
        End
    End Sub

    ''' <summary>
    ''' Fires at Timer1's interval, which Load sets to 100 ms when no settings file is found.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Shows the same fields as the saved time but separated by slashes and colons, for display
        ' only.
        Label1.Text = Format(Now, "yyyy/MM/dd HH:mm:ss")
    End Sub
End Class
