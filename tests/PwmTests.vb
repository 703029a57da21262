Imports TC_PWM

Public Class PwmTests
    ''' <summary>
    ''' Gives the card handle as text, the form in which the trace writes it.
    ''' </summary>
    Private Shared Function Handle(form As FormPWM) As String
        Return CShort(Member(form, "G_CardHandle")).ToString()
    End Function

    <Fact>
    Public Sub ThePinLabelFollowsChipAndCounter()
        Using form = Registered(Of FormPWM)("PCI215")
            Dim label = Ctl(Of Label)(form, "LabelOutput")
            Assert.Equal({"Z1", "Z2"}, Ctl(Of ComboBox)(form, "comboChip").Items.Cast(Of String))
            ' The default label on a PCI215 names pin 15, for chip Z1 and the default counter.
            Assert.Equal("The output will be on PIN 15", label.Text)
            Choose(Ctl(Of ComboBox)(form, "comboChip"), 1)
            Choose(Ctl(Of ComboBox)(form, "comboChan"), 2)
            ' Chip Z2 with counter 2 moves the output to pin 20.
            Assert.Equal("The output will be on PIN 20", label.Text)
        End Using
        Using form = Registered(Of FormPWM)("PCI230")
            Dim label = Ctl(Of Label)(form, "LabelOutput")
            Assert.Equal("The output will be on PIN 21", label.Text)
            Choose(Ctl(Of ComboBox)(form, "comboChan"), 0)
            ' Counter 0 on a PCI230 gets no output pin; the label turns red and asks for the
            ' counter to be set.
            Assert.Equal(Color.Red, label.ForeColor)
            Assert.StartsWith("Counter need to be set", label.Text)
        End Using
        Using form = Registered(Of FormPWM)("PCIe236")
            Choose(Ctl(Of ComboBox)(form, "comboChan"), 1)
            ' On a PCIe236, counter 1 gives pin 30.
            Assert.Equal("The output will be on PIN 30", Ctl(Of Label)(form, "LabelOutput").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheTrainFollowsStartSlidersPauseAndStop()
        Using form = Registered(Of FormPWM)("PCIe236")
            Choose(Ctl(Of ComboBox)(form, "comboChan"), 1)
            ' A value of 100 on this slider becomes the duty cycle 0.9 passed to TCsetPWMTrain, so
            ' the duty cycle equals 1 - value / 1000.
            Ctl(Of TrackBar)(form, "TrackBarMS").Value = 100
            Dim h = Handle(form)
            Dim trace = Traced(Sub() Ctl(Of Button)(form, "BtnStart").PerformClick())
            ' On a PCIe236 the output pin is routed with DIOsetOutputConfig before the train is
            ' made.
            Assert.Equal($"DIOsetOutputConfig({h}, 16, 9, 0, 6) = 0", trace(0))
            ' The period argument may come out as 2499.x or 2500.x from floating rounding, so both
            ' are accepted; the number after "=" is the train handle.
            Assert.Matches($"^TCsetPWMTrain\({h}, 16, 1, -1, -1, 0, 0.9, 2(499|500)\.\d+\) = (\d+)$", trace(1))
            ' The train handle is taken from the trace, so later calls can be matched against it.
            Dim train = trace(1).Split("="c)(1).Trim()
            Dim freq = Ctl(Of TrackBar)(form, "TrackBarFreq")
            trace = Traced(Sub() freq.Value = freq.Maximum)
            ' The frequency slider at its maximum changes the running train to 5e+06 without
            ' freeing it.
            Assert.Equal({$"TCchangePWMTrainFreq({h}, {train}, 5e+06) = 0"}, trace)
            Assert.Equal("5.00 MHZ", Ctl(Of Label)(form, "LabelActFreq").Text)
            trace = Traced(Sub() Ctl(Of TrackBar)(form, "TrackBarMS").Value = 250)
            ' Value 250 gives duty cycle 1 - 250 / 1000 = 0.75, while the label shows 250 / 10 =
            ' 25.00 %.
            Assert.Equal({$"TCchangePWMTrainDutyCycle({h}, {train}, 0.75) = 0"}, trace)
            Assert.Equal("25.00 %", Ctl(Of Label)(form, "LabelActMS").Text)
            trace = Traced(Sub()
                               Ctl(Of Button)(form, "BtnPause").PerformClick()
                               Ctl(Of Button)(form, "BtnPause").PerformClick()
                           End Sub)
            ' The first Pause click stops the train with 0 and the second starts it again with 1.
            Assert.Equal({$"TCcontrolPWMTrain({h}, {train}, 1, 0) = 0", $"TCcontrolPWMTrain({h}, {train}, 1, 1) = 0"}, trace)
            trace = Traced(Sub() Ctl(Of Button)(form, "BtnStop").PerformClick())
            ' Stop frees the train and then sets the pin's output configuration back to 0.
            Assert.Equal({$"TCfreePWMTrain({h}, {train}) = 0", $"DIOsetOutputConfig({h}, 16, 9, 0, 0) = 0"}, trace)
            Assert.True(Ctl(Of ComboBox)(form, "comboChip").Enabled)
            Assert.True(Ctl(Of Button)(form, "BtnStart").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingFreesTheTrainAndTheBoard()
        Dim form = Registered(Of FormPWM)("PCI215"), h = Handle(form)
        ' On a PCI215 Start makes no routing call, so the first trace line is already the train
        ' and carries its handle.
        Dim train = Traced(Sub() Ctl(Of Button)(form, "BtnStart").PerformClick())(0).Split("="c)(1).Trim()
        Dim trace = Traced(Sub() Ctl(Of Button)(form, "BtnQuit").PerformClick())
        ' Quit frees the train before the board, and nothing else.
        Assert.Equal({$"TCfreePWMTrain({h}, {train}) = 0", $"FreeBoard({h}) = 0"}, trace)
    End Sub
End Class
