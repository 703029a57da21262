Imports DIO_IRQ

Public Class DioIrqTests
    ''' <summary>
    ''' Lists the LEDs showing image 1, counted as lit, in rising order from 0 to 15.
    ''' </summary>
    Private Shared Function Lit(form As Form) As Integer()
        Return Enumerable.Range(0, 16).Where(Function(b) Ctl(Of Label)(form, "LED" & b).ImageIndex = 1).ToArray()
    End Function

    ''' <summary>What the LEDs show over about a second, one sample each 15 ms.</summary>
    Private Shared Function Samples(form As Form) As List(Of Integer())
        ' Sixty samples 15 ms apart span about a second, enough to see the pattern move through
        ' several steps.
        Dim seen As New List(Of Integer())
        For i = 1 To 60
            Pump(15)
            seen.Add(Lit(form))
        Next
        Return seen
    End Function

    <Theory>
    <InlineData("PCI215", "buttonRegisterCallBack")>
    <InlineData("PCI215", "buttonRegisterNonCallback")>
    <InlineData("PCI230", "buttonRegisterCallBack")>
    Public Sub GoRunsTheLedsStopHoldsThemAndFreeCardClearsThem(board As String, register As String)
        Setting("BOARDS", board)
        Dim form = Start(New FormDIOIRQ())
        Try
            ' The same checks run for both callback and non-callback registration, so both ways of
            ' serving the interrupt must move the LEDs.
            Ctl(Of Button)(form, register).PerformClick()
            Ctl(Of Button)(form, "ButtonGo").PerformClick()
            ' Straight: one LED runs upwards, a step at a time.
            Dim ones = Samples(form).Where(Function(s) s.Length = 1).Select(Function(s) s(0)).ToList()
            ' Samples taken while the pattern changes may show no LED or more than one, so only
            ' single-LED samples are kept and most samples must be of that kind.
            Assert.True(ones.Count > 30, $"{ones.Count} samples with one LED lit")
            ' Adding 16 before Mod handles the wrap from LED 15 to LED 0: from 15 to 1 the step is
            ' (1 - 15 + 16) Mod 16 = 2; repeats give 0 and are dropped.
            Dim steps = ones.Zip(ones.Skip(1), Function(a, b) (b - a + 16) Mod 16).Where(Function(d) d <> 0).ToList()
            Assert.True(steps.Count > 8, $"{steps.Count} steps")
            ' Steps of up to 4 allow for frames missed between samples, but the pattern must never
            ' move downwards.
            Assert.All(steps, Sub(d) Assert.InRange(d, 1, 4))
            ' Bounce: mirrored pairs.
            Ctl(Of RadioButton)(form, "RadioButtonBounce").Checked = True
            ' Gives the direction change time to reach the driver before sampling starts.
            Pump(200)
            Dim pairs = Samples(form).Where(Function(s) s.Length = 2).ToList()
            Assert.True(pairs.Count > 30, $"{pairs.Count} samples with two LEDs lit")
            ' Bounce lights bit i with bit 15 - i, so the two lit indices always add to 15, for
            ' example 3 and 12.
            Assert.All(pairs, Sub(p) Assert.Equal(15, p(0) + p(1)))
            Ctl(Of Button)(form, "ButtonStop").PerformClick()
            Pump(200)
            Dim held = Lit(form)
            Pump(300)
            ' After Stop the lit LEDs stay as they were for another 300 ms.
            Assert.Equal(held, Lit(form))
            Ctl(Of Button)(form, "buttonFreeCard").PerformClick()
            Pump(100)
            ' Freeing the card turns every LED off and enables registration again.
            Assert.Empty(Lit(form))
            Assert.True(Ctl(Of Button)(form, "buttonRegisterCallBack").Enabled)
        Finally
            ' Closes the form even when an assertion fails, so the next case starts on its own
            ' board.
            form.Close()
        End Try
    End Sub
End Class
