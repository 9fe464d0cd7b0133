''' <summary>
''' Each model form's job, through Form1 as the program runs, and the rules it rests on.
''' </summary>
Public Class FormTests

    <Fact>
    Public Sub Form17_keeps_the_loop_recording_choice()
        Dim d As String = Drive("\norleto_setting.ini", "72111010010000011311050010000067LOOPTEST0730000000")
        Run(d, "333 567")
        Assert.Equal("72111010010000011311050010000067LOOPTEST0730000000", Read(d, "\norleto_setting.bak"))
    End Sub

    <Fact>
    Public Sub Form17_and_Form18_write_a_two_digit_default_hour()
        Dim d As String = Drive("\norleto_setting.ini", "71201010010000010101000000000050ABCD12349945000000")
        Run(d, "333 567")
        Assert.Equal("71201010010000010101000000000050ABCD12340045000000", Read(d, "\norleto_setting.bak"))

        d = Drive("\norleto_setting.ini", "73111010010000011220000010000027SECURE0199150000001118629036547")
        Run(d, "333 640")
        Assert.Equal("73111010010000011220000010000027SECURE0100150000001118629036547", Read(d, "\norleto_setting.bak"))
    End Sub
End Class
