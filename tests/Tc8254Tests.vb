Imports Norrabex.DIO_TC
Imports TC_8254TIMER

Public Class Tc8254Tests
    Private Shared Function Handle(form As Form8254) As Short
        ' Reads the handle of the card the form has selected, used to match trace lines and to
        ' query counters.
        Return CShort(Member(form, "G_SelectedCardHandle"))
    End Function

    <Fact>
    Public Sub RegisteringListsTheCounterChipsAndLoadsEveryChannel()
        Dim form As Form8254 = Nothing
        ' The form is made inside the traced action, so the trace covers both its loading and the
        ' registration.
        Dim trace = Traced(Sub() form = Registered(Of Form8254)("PCI215"))
        Using form
            Dim chips = Ctl(Of ComboBox)(form, "ComboChip")
            Assert.Equal({"Z1", "Z2"}, chips.Items.Cast(Of String))
            ' Chips 16 and 20 are Z1 and Z2, and each has counters 0 to 2.
            For Each chip In {16, 20}
                For chan = 0 To 2
                    ' Builds the shared start of a call, "(handle, chip, counter, ", so each check
                    ' adds only the last argument.
                    Dim c = $"({Handle(form)}, {chip}, {chan}, "
                    Assert.Contains($"TCsetMode{c}3) = 0", trace)
                    Assert.Contains($"TCsetClock{c}0) = 0", trace)
                    Assert.Contains($"TCsetGate{c}2) = 0", trace)
                    Assert.Contains($"TCsetCount{c}0) = 0", trace)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ACardWithNoPinChoicesRegistersAndSwitchesChips()
        ' A PC212E has no pin choices and must still register and switch chips.
        Using form = Registered(Of Form8254)("PC212E")
            Dim chips = Ctl(Of ComboBox)(form, "ComboChip")
            Assert.Equal({"Z1", "Z2"}, chips.Items.Cast(Of String))
            chips.SelectedIndex = 1
            ' The pin box stays hidden for this card after the chip changes.
            Assert.False(Ctl(Of ComboBox)(form, "ComboPins0").Visible)
            ' Selecting the second combo entry makes chip 20 current.
            Assert.Equal(20S, Member(form, "G_Chip"))
        End Using
    End Sub

    <Fact>
    Public Sub AWrittenCountComesBackIntoItsLabel()
        Using form = Registered(Of Form8254)("PCI215")
            Dim count As Integer
            Ctl(Of TextBox)(form, "Edit1").Text = "FF"
            Ctl(Of Button)(form, "BtnWC1").PerformClick()
            ' Reads counter 1 of chip 16 through the library, so the check follows what the form
            ' wrote.
            Assert.Equal(DIO_TC.OK, DIO_TC.TCgetCount(Handle(form), 16, 1, count))
            Assert.Equal(255, count)
            Pump(100)
            ' The label shows the count read back as four hex digits, so 255 appears as "00FF".
            Assert.Equal("00FF", Ctl(Of Label)(form, "LabCount1").Text)
            ' Val gives -1 for "&HFFFF"; the form turns it back into 65535.
            Ctl(Of TextBox)(form, "Edit1").Text = "FFFF"
            Ctl(Of Button)(form, "BtnWC1").PerformClick()
            DIO_TC.TCgetCount(Handle(form), 16, 1, count)
            ' The count written is 65535, even though the text converts to -1 first.
            Assert.Equal(65535, count)
        End Using
    End Sub

    <Fact>
    Public Sub ModeChangesMoveTheOutAndNullCountLeds()
        Using form = Registered(Of Form8254)("PCI215")
            ' Counter 0's output LED and its null-count LED.
            Dim out = Ctl(Of Label)(form, "LabOut0"), null = Ctl(Of Label)(form, "LabNull0")
            Ctl(Of TextBox)(form, "Edit0").Text = "10"
            Ctl(Of Button)(form, "BtnWC0").PerformClick()
            Pump(100)
            ' Once the count 10 is loaded, the null-count LED shows image 0.
            Assert.Equal(0, null.ImageIndex)
            Choose(Ctl(Of ComboBox)(form, "ComboMode0"), 0)
            Pump(100)
            Assert.Equal(0, out.ImageIndex)
            ' Mode index 0 sets the output LED to image 0 and the null-count LED to image 1.
            Assert.Equal(1, null.ImageIndex)
            Choose(Ctl(Of ComboBox)(form, "ComboMode0"), 2)
            Pump(100)
            ' Mode index 2 moves the output LED to image 2.
            Assert.Equal(2, out.ImageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub EachChipKeepsItsSettings()
        Using form = Registered(Of Form8254)("PCI215")
            Dim chips = Ctl(Of ComboBox)(form, "ComboChip"), mode = Ctl(Of ComboBox)(form, "ComboMode2")
            ' Changes counter 2 of chip Z1 away from its defaults.
            Choose(mode, 5)
            Ctl(Of TextBox)(form, "Edit2").Text = "1234"
            chips.SelectedIndex = 1
            ' Chip Z2 still has its own settings, mode index 3 and count "0000".
            Assert.Equal(3, mode.SelectedIndex)
            Assert.Equal("0000", Ctl(Of TextBox)(form, "Edit2").Text)
            chips.SelectedIndex = 0
            ' Returning to Z1 restores mode 5 and count 1234.
            Assert.Equal(5, mode.SelectedIndex)
            Assert.Equal("1234", Ctl(Of TextBox)(form, "Edit2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CountBoxesTakeOnlyFourHexDigits()
        Using form = Registered(Of Form8254)("PCI215")
            Dim edit = Ctl(Of TextBox)(form, "Edit0")
            ' Hex digits in either case and Backspace are let through, so Handled stays False.
            For Each key In "0aF" & ChrW(Keys.Back)
                Dim e As New KeyPressEventArgs(key)
                Raise(edit, "OnKeyPress", e)
                Assert.False(e.Handled, key)
            Next
            ' Non-hex letters, a minus sign and a space are refused by setting Handled.
            For Each key In "gZ- "
                Dim e As New KeyPressEventArgs(key)
                Raise(edit, "OnKeyPress", e)
                Assert.True(e.Handled, key)
            Next
            edit.Text = "ABCDE"
            ' Text set directly, not typed, is still cut to four characters.
            Assert.Equal("ABCD", edit.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnOutputPinIsRoutedOnAPcie236()
        Using form = Registered(Of Form8254)("PCIe236")
            ' Only the routing calls are traced, since the counter's combo is chosen after
            ' registration.
            Dim trace = Traced(Sub() Choose(Ctl(Of ComboBox)(form, "ComboPins0"), 1))
            Dim h = Handle(form)
            ' Choosing pin 1 for counter 0 makes three configuration calls in this order: two
            ' setting the config to 0, then one setting 5 on chip 16.
            Assert.Equal({$"DIOsetOutputConfig({h}, 16, 8, 0, 0) = 0", $"DIOsetOutputConfig({h}, 0, 4, 0, 0) = 0",
                          $"DIOsetOutputConfig({h}, 16, 8, 0, 5) = 0"}, trace)
        End Using
    End Sub
End Class
