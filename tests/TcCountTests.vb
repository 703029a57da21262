Imports Norrabex.DIO_TC
Imports TC_COUNT

Public Class TcCountTests
    ''' <summary>
    ''' Registers a PCI215, picks the clock at combo index 5 and starts counting.
    ''' </summary>
    Private Shared Function Started(clock As Integer) As FormTCCount
        Dim form = Registered(Of FormTCCount)("PCI215")
        Ctl(Of ComboBox)(form, "comboClock").SelectedIndex = clock
        Ctl(Of Button)(form, "BtnStart").PerformClick()
        Return form
    End Function

    Private Shared Function Count(form As Form) As Long
        ' Parses the count box as a decimal number, so it must not be called once hex display is
        ' on.
        Return CLng(Ctl(Of TextBox)(form, "textBoxCount").Text)
    End Function

    <Fact>
    Public Sub TheCountGrowsAtTheChosenClock()
        Using form = Started(5)
            Pump(300)
            Dim first = Count(form), t0 = Date.Now
            Pump(500)
            Dim grown = Count(form) - first, ms = (Date.Now - t0).TotalMilliseconds
            ' With this clock the count grows by about one a millisecond: it must stay within 200
            ' of the elapsed milliseconds.
            Assert.InRange(grown, ms - 200, ms + 200)
            Ctl(Of CheckBox)(form, "checkBoxHex").Checked = True
            Pump(200)
            ' The hex display writes "0x" and uppercase digits.
            Assert.Matches("^0x[0-9A-F]+$", Ctl(Of TextBox)(form, "textBoxCount").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetStartsAgainAndStopFreesTheCounter()
        Using form = Started(5)
            Pump(700)
            Assert.True(Count(form) > 400)
            Ctl(Of Button)(form, "BtnReset").PerformClick()
            Pump(150)
            ' Reset brings the count back near zero; up to 300 allows for counting after the
            ' reset.
            Assert.InRange(Count(form), 0, 300)
            Assert.Equal(0, Ctl(Of Label)(form, "labelCounterOverflow").ImageIndex)
            Dim counter = CShort(Member(form, "G_CounterHandle")), value As UInteger
            Ctl(Of Button)(form, "BtnStop").PerformClick()
            ' After Stop the old counter handle gives ERRHANDLE, so Stop has freed the counter.
            Assert.Equal(DIO_TC.ERRHANDLE, DIO_TC.TCgetEventCount(CShort(Member(form, "G_CardHandle")), counter, value))
            Assert.True(Ctl(Of ComboBox)(form, "comboClock").Enabled)
            Assert.True(Ctl(Of Button)(form, "BtnStart").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AFailedReadStopsThePollingInHexToo()
        Using form = Started(5)
            Ctl(Of CheckBox)(form, "checkBoxHex").Checked = True
            ' Frees the counter behind the form's back, so the form's next read fails.
            DIO_TC.TCfreeEventCounter(CShort(Member(form, "G_CardHandle")), CShort(Member(form, "G_CounterHandle")))
            Pump(300)
            ' A failed read turns off the polling timer even while hex display is on.
            Assert.False(CType(Member(form, "Timer1"), Timer).Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingFreesTheCounterAndTheBoard()
        Dim form = Started(5), h = CShort(Member(form, "G_CardHandle")), counter = CShort(Member(form, "G_CounterHandle"))
        Dim trace = Traced(Sub() Ctl(Of Button)(form, "BtnQuit").PerformClick())
        ' Quit frees the event counter before the board, and makes no other call.
        Assert.Equal({$"TCfreeEventCounter({h}, {counter}) = 0", $"FreeBoard({h}) = 0"}, trace)
    End Sub

    <Fact>
    Public Sub ARefusedStartShowsTheErrorAndStaysEnabled()
        Using form = Registered(Of FormTCCount)("PCI215")
            ' Another event counter already holds Z1 counter 0.
            Dim other = DIO_TC.TCsetEventCounter(CShort(Member(form, "G_CardHandle")), 16, 0, 5)
            Dim text = MessageOf(Sub() Ctl(Of Button)(form, "BtnStart").PerformClick())
            ' The refusal shows as the ERRCHAN message text.
            Assert.Contains("Error Code -5: Invalid channel", text)
            ' After a refused Start, the Start button stays enabled so the user can try again.
            Assert.True(Ctl(Of Button)(form, "BtnStart").Enabled)
            ' Frees the counter claimed here so it does not stay held after the test.
            DIO_TC.TCfreeEventCounter(CShort(Member(form, "G_CardHandle")), other)
        End Using
    End Sub
End Class
