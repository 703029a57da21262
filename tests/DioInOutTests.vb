Imports Norrabex.DIO_TC
Imports DIO_INOUT

Public Class DioInOutTests
    ''' <summary>
    ''' Returns the key of the image a LED label shows, so a check reads "LED_ON.png" or
    ''' "LED_OFF.png" and not a bare index.
    ''' </summary>
    Private Shared Function Led(form As Form, bit As Integer) As String
        Dim l = Ctl(Of Label)(form, "labLED" & bit.ToString("00"))
        Return l.ImageList.Images.Keys(l.ImageIndex)
    End Function

    <Fact>
    Public Sub AnOutputBitSetsItsLineAndLightsItsLed()
        Using form = Registered(Of FormDIO)("PCI215")
            ' The group has to be an output before a checkbox drives a line.
            Ctl(Of RadioButton)(form, "OptOut0").Checked = True
            Ctl(Of CheckBox)(form, "CB03").Checked = True
            Dim data As Integer
            Assert.Equal(DIO_TC.OK, DIO_TC.DIOgetData(CShort(Member(form, "G_CardHandle")), 0, 3, data))
            Assert.Equal(1, data)
            ' The LEDs change on the form's timer, so they are checked only after the message loop
            ' has run.
            Pump(400)
            Assert.Equal("LED_ON.png", Led(form, 3))
            Assert.Equal("LED_OFF.png", Led(form, 2))
        End Using
    End Sub

    <Fact>
    Public Sub APci263DrivesPortsAAndBAsOutputs()
        Using form = Registered(Of FormDIO)("PCI263")
            ' A PCI263 starts with this group already set as an output, so no radio click comes
            ' before the checkboxes.
            Assert.True(Ctl(Of RadioButton)(form, "OptOut1").Checked)
            Ctl(Of CheckBox)(form, "CB03").Checked = True
            Ctl(Of CheckBox)(form, "CB12").Checked = True
            Dim h = CShort(Member(form, "G_CardHandle")), a, b As Integer
            DIO_TC.DIOgetData(h, 0, 3, a)
            DIO_TC.DIOgetData(h, 0, 12, b)
            ' Bits 3 and 12 both read as 1, so both port A and port B drive their lines.
            Assert.Equal({1, 1}, {a, b})
        End Using
    End Sub

    <Fact>
    Public Sub AnInputGroupShowsTheExternalPatternAndLocksItsBoxes()
        ' 0xA500 sets bits 8, 10, 13 and 15: its upper byte 0xA5 is 10100101, read from bit 15
        ' down to bit 8.
        Setting("INPUTS", "0=0xA500")
        Using form = Registered(Of FormDIO)("PCI215")
            Ctl(Of RadioButton)(form, "OptIn1").Checked = True
            Pump(400)
            Dim leds = Enumerable.Range(8, 8).Select(Function(b) Led(form, b) = "LED_ON.png")
            ' The expected list runs from bit 8 to bit 15, so 0xA5 appears low bit first as True,
            ' False, True, False, False, True, False, True.
            Assert.Equal({True, False, True, False, False, True, False, True}, leds)
            ' Boxes of an input group are disabled, so a user cannot set a line the board is
            ' reading.
            Assert.All(Enumerable.Range(8, 8), Sub(b) Assert.False(Ctl(Of CheckBox)(form, "CB" & b.ToString("00")).Enabled))
        End Using
        ' Clears the input pattern so later tests see no external inputs.
        Setting("INPUTS", Nothing)
    End Sub

    <Fact>
    Public Sub EachChipTabKeepsItsOwnSettings()
        Using form = Registered(Of FormDIO)("PCI215")
            Dim tabs = Ctl(Of TabControl)(form, "SSTabPPISelect")
            ' A PCI215 has two chips, and the form gives each its own tab.
            Assert.Equal(2, tabs.TabPages.Count)
            Ctl(Of RadioButton)(form, "OptOut0").Checked = True
            Ctl(Of CheckBox)(form, "CB05").Checked = True
            tabs.SelectedIndex = 1
            ' The second tab shows its own defaults, an input group and a clear box 5, not the
            ' first tab's choices.
            Assert.True(Ctl(Of RadioButton)(form, "OptIn0").Checked)
            Assert.False(Ctl(Of CheckBox)(form, "CB05").Checked)
            tabs.SelectedIndex = 0
            ' Returning to the first tab restores both its output group and box 5.
            Assert.True(Ctl(Of RadioButton)(form, "OptOut0").Checked)
            Assert.True(Ctl(Of CheckBox)(form, "CB05").Checked)
        End Using
    End Sub
End Class
