Imports AI_METER

''' <summary>
''' Drives the meter form on a chosen board and checks the voltage text it shows for the counts set
''' in DIO_TC_ADC, which pairs a channel number with a raw count.
''' </summary>
Public Class AiMeterTests
    ''' <summary>
    ''' Returns the trimmed display text after choosing one channel and one input range, so callers
    ''' compare only the number and unit.
    ''' </summary>
    Private Shared Function Reading(board As String, channel As Integer, range As String) As String
        ' Channel 3's count is minus twice channel 4's, so the two readings on the same range
        ' should be minus twice each other as well.
        Setting("ADC", "2=1000,3=16384,4=-8192")
        Using form = Registered(Of FormMeter)(board)
            Ctl(Of RadioButton)(form, "radioButtonChan" & channel).Checked = True
            Ctl(Of RadioButton)(form, "radioButtonPCI230_" & range).Checked = True
            ' Waits long enough for the form's timer to take at least one reading and write the
            ' display.
            Pump(400)
            Return Ctl(Of Label)(form, "labDisplay").Text.Trim()
        End Using
    End Function

    <Fact>
    Public Sub TheDisplayShowsTheChosenChannelInTheChosenRange()
        ' +5.0002 V and -2.5001 V keep the two-to-minus-one ratio of counts 16384 and -8192, so
        ' the display is linear in the count on this range.
        Assert.Equal("+5.0002 V", Reading("PCI230+", 3, "Bi_10"))
        Assert.Equal("-2.5001 V", Reading("PCI230+", 4, "Bi_10"))
    End Sub

    <Fact>
    Public Sub EachRangeAndHardwareVersionHasItsOwnFullScale()
        ' The same count 16384 gives a different voltage on each board and on each range, so each
        ' combination has its own full-scale value.
        Assert.Equal("+5.0024 V", Reading("PCI230", 3, "Bi_10"))
        Assert.Equal("+2.5006 V", Reading("PCI230", 3, "Uni_10"))
        Assert.Equal("+2.5000 V", Reading("PCI230+", 3, "Uni_10"))
    End Sub

    <Fact>
    Public Sub DiffDisablesTheOddChannelsAndReadsThePair()
        ' Only channels 2 and 3 have counts here, so the differential reading depends on that pair
        ' alone.
        Setting("ADC", "2=1000,3=16384")
        Using form = Registered(Of FormMeter)("PCI230+")
            Ctl(Of RadioButton)(form, "radioButtonChan3").Checked = True
            Ctl(Of RadioButton)(form, "radioButtonPCI230_Diff").Checked = True
            ' Choosing differential mode moves the selection from channel 3 to channel 2, the even
            ' channel of the pair.
            Assert.True(Ctl(Of RadioButton)(form, "radioButtonChan2").Checked)
            Assert.All({1, 3, 5, 15}, Sub(c) Assert.False(Ctl(Of RadioButton)(form, "radioButtonChan" & c).Enabled))
            Pump(400)
            ' -4.6950 V comes from the pair's counts 1000 on channel 2 and 16384 on channel 3, not
            ' from channel 3 alone.
            Assert.Equal("-4.6950 V", Ctl(Of Label)(form, "labDisplay").Text.Trim())
            Ctl(Of RadioButton)(form, "radioButtonPCI230_SE").Checked = True
            ' Going back to single-ended mode enables the odd channels again.
            Assert.True(Ctl(Of RadioButton)(form, "radioButtonChan3").Enabled)
        End Using
    End Sub
End Class
