''' <summary>
''' The program as a whole: its start, Form1's clock, and the forms it was missing. Form1's choice
''' of each model form is tested with that form's job (FormTests).
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub Form1_with_no_settings_file_shows_the_clock_and_Start_writes_the_time()
        ' Drive with no pairs gives an empty folder, so no settings file is found.
        Dim d As String = Drive()
        Environment.CurrentDirectory = d
        Using clock As New timesetup.Form1()
            clock.Show()
            For i As Integer = 1 To 5
                Application.DoEvents()
                Threading.Thread.Sleep(100)
            Next
            ' After about half a second the timer has filled the label in "yyyy/MM/dd HH:mm:ss"
            ' form.
            Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d$", clock.Label1.Text)
        End Using
        Application.DoEvents()

        ' One second is taken off because the written time has no fractions and may be truncated
        ' below the moment Start was clicked.
        Dim before As Date = Now.AddSeconds(-1)
        Assert.True(Run(d, "180 174"))
        Dim written As Date = Date.ParseExact(Read(d, "\date_time.cfg"), "yyyy MM dd HH mm ss", Nothing)
        Assert.InRange(written, before, Now)
    End Sub

    <Fact>
    Public Sub Form1_stays_the_clock_for_a_line_it_has_no_form_for()
        ' Line type 74 has no form, so Form1 stays the clock and writes only the 19-character
        ' time, with no .bak.
        Dim d As String = Drive("\norleto_setting.ini", "74111010010000011220000010000027NOFORM0109150000001118629036547")
        Run(d, "180 174")
        Assert.Equal(19, Read(d, "\date_time.cfg").Length)
        Assert.Null(Read(d, "\norleto_setting.bak"))
    End Sub

    <Fact>
    Public Sub Form2_opens_Form3_unless_a_Form4_group_is_offered()
        ' The same lines as the first two rows of FormTests with boards 0 and 1 swapped give the
        ' same tails; the first has zeros at 7, 8, 9 and 11, so it gets Form3, and the second has
        ' 4 at character 8, so it gets Form4.
        Dim d As String = Drive("\norleto_setting.ini", "1020300000000000034210001000010-V1.02 TESTUNIT2")
        Run(d, "303 473")
        Assert.Equal("E30200000000010", Mid(Read(d, "\date_time.cfg"), 20))

        d = Drive("\norleto_setting.ini", "0001210401200000020101131000010-V2.10 FORM4 TWO")
        Run(d, "381 580")
        Assert.Equal("E00100101000010", Mid(Read(d, "\date_time.cfg"), 20))
    End Sub

    <Fact>
    Public Sub Form19_sets_the_first_passcode_and_Form18_writes_it()
        Dim d As String = Drive("\norleto_setting.ini", "73111010010000011220000010000027SECURE0109150000001010020030040")
        ' The mismatched 1111 and 2222 bring up one message, dismissed with Escape; ctrl+a then
        ' replaces each box's text with 5678.
        Run(d, "285 33", "1111", "285 73", "2222", "176 120", "key Escape",
            "285 33", "key ctrl+a", "5678", "285 73", "key ctrl+a", "5678", "176 120", "333 640")
        ' The 5, 6, 7 and 8 land at characters 53, 56, 59 and 62.
        Assert.Equal("73111010010000011220000010000027SECURE0109150000001058069076087", Read(d, "\norleto_setting.bak"))
        Assert.Equal("E220000010000027 T09150000001058069076087", Mid(Read(d, "\date_time.cfg"), 20))
    End Sub

    <Fact>
    Public Sub Form20_changes_the_passcode_only_for_the_right_one_and_keeps_Form18s_choices()
        Dim d As String = Drive("\norleto_setting.ini", "73111010010000011220000010000027SECURE0109150000001118629036547")
        ' The first click changes a choice on Form18 before Form20 opens; a wrong current passcode
        ' 1111 is refused, then 1234 is accepted and 4321 is set.
        Run(d, "341 121", "603 405", "285 33", "1111", "285 73", "9999", "285 113", "9999", "176 160", "key Escape",
            "285 33", "key ctrl+a", "1234", "285 73", "key ctrl+a", "4321", "285 113", "key ctrl+a", "4321", "176 160", "333 640")
        ' 4321 sits at 53, 56, 59 and 62, and character 19 keeps the first click's change because
        ' Form18 was only hidden.
        Assert.Equal("73111010010000011200000010000027SECURE0109150000001148639026517", Read(d, "\norleto_setting.bak"))
        Assert.Equal("E200000010000027 T09150000001148639026517", Mid(Read(d, "\date_time.cfg"), 20))
    End Sub
End Class
