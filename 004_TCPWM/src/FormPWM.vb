' Drives a pulse-width-modulated train on one counter of a DIO_TC board through the DIO_TC
' library. On load it scans board handles for the listed models and fills the model list. Register
' claims the chosen board, lists the counter groups it offers and shows which connector pin
' carries the output. Start routes the counter output where the model needs it and creates the
' train; while it runs, the track bars, the gate list, Pause and Stop act on that train through
' G_PWMHandle. Closing the form frees the train before the board it belongs to.
Imports Norrabex.DIO_TC.DIO_TC

Partial Public Class FormPWM
    Inherits Form
    ''' <summary>
    ''' Holds one cardDetails per supported board found, in the same order as comboModel's items, so
    ''' a combo index picks the matching entry.
    ''' </summary>
    Private cards As ArrayList
    ''' <summary>
    ''' Group names whose position times 4 gives the group number passed to the library, e.g. "Y1"
    ''' at position 2 gives 8.
    ''' </summary>
    Private AllGroups As ArrayList

    ''' <summary>
    ''' -1 means no board is registered; the combo handlers and FormClosed test this before touching
    ''' hardware.
    ''' </summary>
    Private G_CardHandle As Int16 = -1
    ''' <summary>
    ''' -1 means no PWM train exists; every handler that changes, pauses or frees the train checks
    ''' this first.
    ''' </summary>
    Private G_PWMHandle As Int16 = -1

    ''' <summary>
    ''' Set at registration; its model field picks the branch in every per-model Select Case below.
    ''' </summary>
    Private G_Details As Board_Details_T

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Puts the output routing of the selected group and counter back to zero settings, undoing
    ''' what BtnStart_Click configures; only PCIE236 and PCIE296 route counter outputs here, so
    ''' other models do nothing.
    ''' </summary>
    Public Sub SetAllOutputsToDefaults()

        Dim chip As Int16
        Dim index As Int16

        ' IndexOf returns -1 for a name not in AllGroups (such as "NONE"), giving -4, which
        ' matches no Z1 or Z2 branch.
        chip = CType(AllGroups.IndexOf(comboChip.Text) * 4, Int16)
        index = CType(comboChan.SelectedIndex, Int16)

        Select Case G_Details.model
            Case PCIE236
                If chip = Z1 Then
                    If index = 0 Then DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT0, 0, 0)
                    If index = 1 Then DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT1, 0, 0)
                    If index = 2 Then DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT2, 0, 0)
                End If
                If chip = Z2 Then
                    If index = 0 Then DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT0, 0, 0)
                    If index = 1 Then DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT1, 0, 0)
                    If index = 2 Then DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT2, 0, 0)
                End If
            Case PCIE296
                If chip = Z1 Then
                    If index = 0 Then
                        ' On PCIE296 the counter outputs are taken through group Y2's PPI lines;
                        ' counter 0 uses two lines, both cleared here.
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_A4, 0, 0)
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_A3, 0, 0)
                    End If
                    If index = 1 Then DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C7, 0, 0)
                    If index = 2 Then DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C4, 0, 0)
                End If
                If chip = Z2 Then
                    If index = 0 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C0, 0, 0)
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B7, 0, 0)
                    End If
                    If index = 1 Then DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B4, 0, 0)
                    If index = 2 Then DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B1, 0, 0)
                End If
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Writes the connector pin for the selected model, group and counter into LabelOutput, or a
    ''' red warning when the model needs a different counter.
    ''' </summary>
    Public Sub DisplayOutputPin()
        Dim chip As Int16
        Dim index As Int16

        ' Routing for the current selection is reset before the pin is shown, so a newly chosen
        ' counter starts with no output enabled.
        SetAllOutputsToDefaults()

        chip = CType(AllGroups.IndexOf(comboChip.Text) * 4, Int16)
        index = CType(comboChan.SelectedIndex, Int16)

        ' Cleared first so models with no case here, or a group other than Z1 and Z2, leave the
        ' label blank.
        LabelOutput.Text = ""
        LabelOutput.ForeColor = Color.Black
        Select Case G_Details.model

            Case PCI215
                If (chip = Z1) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 15"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 55"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 17"
                End If
                If (chip = Z2) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 57"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 58"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 20"
                End If

            Case PCI230
                ' Only counter 2 reaches a pin on this model; FillControlsWithResources preselects
                ' it.
                If index <> 2 Then
                    LabelOutput.ForeColor = Color.Red
                    LabelOutput.Text = "Counter need to be set to 'Counter 2 on a PCI230' "
                Else
                    LabelOutput.Text = "The output will be on PIN 21"
                End If

            Case PCI260
                If index <> 2 Then
                    LabelOutput.ForeColor = Color.Red
                    LabelOutput.Text = "Counter need to be set to 'Counter 2 on a PCI260' "

                Else
                    LabelOutput.Text = "The output will be on PIN 18"
                End If

            Case PCIE236

                If (chip = Z1) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 29"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 30"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 32"
                End If
                If (chip = Z2) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 33"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 34"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 35"
                End If

            Case PCIE296
                If (chip = Z1) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 90"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 52"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 58"
                End If
                If (chip = Z2) Then
                    If (index = 0) Then LabelOutput.Text = "The output will be on PIN 66"
                    If (index = 1) Then LabelOutput.Text = "The output will be on PIN 74"
                    If (index = 2) Then LabelOutput.Text = "The output will be on PIN 80"
                End If
        End Select
    End Sub

    Private Sub EnableContainer(Container As Panel, enabled As Boolean)
        Container.Enabled = enabled
    End Sub


    ''' <summary>
    ''' Ignored until a board is registered, because DisplayOutputPin issues routing calls with
    ''' G_CardHandle.
    ''' </summary>
    Private Sub comboChip_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboChip.SelectionChangeCommitted
        If G_CardHandle <> -1 Then

            DisplayOutputPin()
        End If
    End Sub


    Private Sub comboChan_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboChan.SelectionChangeCommitted
        If G_CardHandle <> -1 Then

            DisplayOutputPin()
        End If

    End Sub

    ''' <summary>
    ''' Setting the track bar values here fires their ValueChanged handlers, which fill the
    ''' frequency and mark/space labels; no train exists yet, so no driver call follows.
    ''' </summary>
    Private Sub FormPWM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelOutput.Text = ""
        cards = New ArrayList()

        G_CardHandle = -1

        ' Only boards whose type matches one of these models appear in the model list.
        Dim Cardtypes() As Int16 = {PC212E, PC215E, PC218E, PCI224, PCI230, PCI234, PCI260, PCIE236alt, PCIE296}

        AllGroups = New ArrayList
        AllGroups.Add("X1")
        AllGroups.Add("X2")
        AllGroups.Add("Y1")
        AllGroups.Add("Y2")
        AllGroups.Add("Z1")
        AllGroups.Add("Z2")

        G_CardHandle = -1
        G_PWMHandle = -1

        ' Must run after cards is created, since SetBoardList appends to it.
        SetBoardList(Cardtypes)

        ' Places the frequency bar where the log mapping in TrackBarFreq_ValueChanged gives about
        ' 2500 Hz; with a Maximum of 1000, log10(2500)/log10(5000000) is about 0.507, so Value 507
        ' maps back to 10^(507*6.699/1000), roughly 2491 Hz after rounding.
        TrackBarFreq.Value = CType(((Math.Log10(2500) / Math.Log10(5000000.0)) * TrackBarFreq.Maximum), Int32)
        ' Midpoint gives a 50 % mark/space ratio.
        TrackBarMS.Value = CType((TrackBarMS.Maximum / 2.0), Int32)

    End Sub

    ''' <summary>
    ''' Probes handles 0 to 255, adds each board whose type matches any entry of Cardtypes, and
    ''' enables Register only if at least one was found.
    ''' </summary>
    Public Sub SetBoardList(Cardtypes() As Int16)
        Dim numCards, i As Int16, Details As Board_Details_T

        Dim cardCnt As Integer = Cardtypes.Length

        'Reset
        comboModel.Items.Clear()

        numCards = 0
        i = 0
        Details = New Board_Details_T

        ' Loop through handles
        For i = 0 To 255
            ' A return of 0 means a board exists at this handle and Details was filled.
            If GetBoardDetailsEx(i, Details) = 0 Then

                For c As Int32 = 0 To cardCnt - 1

                    If BoardTypeMatchesModel(Details.boardtype, Cardtypes(c)) = 1 Then

                        Dim newCard = New cardDetails()
                        newCard.Details = Details

                        cards.Add(newCard)
                        comboModel.Items.Add(Details.cardDesc)
                        numCards += 1
                        ' Stops at the first matching model so a board is listed once even if it
                        ' matches several entries.
                        Exit For
                    End If
                Next

            End If
        Next
        ' no cards found? update GUI
        If (numCards = 0) Then
            ' The warning text is shown in the combo itself and Register stays disabled, so no
            ' card index can be used.
            comboModel.ForeColor = Color.Red
            comboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
            btnRegister.Enabled = False
        Else
            btnRegister.Enabled = True
            ' Selecting the first card lets Register work without the user opening the list.
            comboModel.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Negative library return values are passed here and turned into a message by GetErrorMessage.
    ''' </summary>
    Public Sub ReportError(code As Int16)
        Dim str As String
        str = GetErrorMessage(code)
        MessageBox.Show(str, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
    End Sub


    Private Sub FormPWM_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
        ' Unregister all cards
        cards.Clear()
        ' The train is freed before the board because it is addressed through the card handle.
        If G_PWMHandle >= 0 Then
            TCfreePWMTrain(G_CardHandle, G_PWMHandle)
        End If
        If G_CardHandle >= 0 Then
            FreeBoard(G_CardHandle)
        End If
    End Sub

    Private Sub BtnQuit_Click(sender As Object, e As EventArgs) Handles BtnQuit.Click
        Me.Close()
    End Sub

    Private Sub BtnRegister_Click(sender As Object, e As EventArgs) Handles btnRegister.Click
        Dim Selected As cardDetails

        ' comboModel and cards were filled together, so the combo index indexes cards directly.
        If comboModel.SelectedIndex < cards.Count Then

            Selected = CType(cards(comboModel.SelectedIndex), cardDetails)

            ' A negative result is an error code, shown and left in G_CardHandle; the board stays
            ' unregistered.
            G_CardHandle = registerBoardEx(Selected.Details.cardNo)
            If G_CardHandle < 0 Then
                ReportError(G_CardHandle)
            Else
                comboModel.Enabled = False
                btnRegister.Enabled = False
                ' Must follow the successful registration, since the group probes in
                ' FillControlsWithResources use G_CardHandle.
                FillControlsWithResources(Selected.Details)

                EnableContainer(PanelSelection, True)
                BtnStop.Enabled = False
                BtnPause.Enabled = False

                DisplayOutputPin()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Wraps a Board_Details_T so it can be stored in the untyped cards ArrayList and cast back on
    ''' registration.
    ''' </summary>
    Class cardDetails
        Public Details As Board_Details_T

    End Class

    ''' <summary>
    ''' Lists the groups whose counter 0 is available, sets up the gate and counter choices for the
    ''' model, and disables Start when no group qualifies.
    ''' </summary>
    Public Sub FillControlsWithResources(Details As Board_Details_T)

        Dim group As Int16
        Dim outputclock As Int16

        G_Details = Details

        ' Fill in chip
        comboChip.Items.Clear()
        Dim result As Int16 = -1

        For i As Int32 = 0 To AllGroups.Count - 1
            ' Group numbers step by 4 in step with AllGroups, matching how the handlers rebuild
            ' chip from the combo text.
            group = (i * 4)
            If TCisAvailable(G_CardHandle, group, 0) = 1 Then

                comboChip.Items.Add(AllGroups(i))
                ' Keeps the last available group found; the clock setup below uses only that one.
                result = group
            End If
        Next

        If (result >= 0) Then

            comboChan.SelectedIndex = 0

            ' Counter 0 of that group is set to the 10 MHz clock and read back.
            TCsetClock(G_CardHandle, result, 0, CLK_10MHZ)

            ' A -1 read-back hides the gate controls, so the gate choice is left at its first
            ' entry.
            If (TCgetClock(G_CardHandle, result, 0, outputclock) = -1) Then
                LabelGate.Visible = False
                ComboGate.Visible = False
            End If

            ' PCI230 and PCI260 only route counter 2 to a pin (see DisplayOutputPin), so that
            ' counter is preselected and gate item 2 is relabelled.
            If (Details.model = PCI230) Then
                ComboGate.Items(2) = "GAT0 (PPIXC0)"
                comboChan.SelectedIndex = 2
            ElseIf (Details.model = PCI260) Then
                comboChan.SelectedIndex = 2
                If Details.hwVersion > 0 Then
                    ComboGate.Items(2) = "GAT0 (EXTTRIG)"
                Else
                    ComboGate.Items(2) = "GAT0 (Reserved)"
                End If
            End If

            ' For model value 486 with hwVersion above 0, four more gate choices are appended
            ' after the existing items.
            If ((Details.model = 486)) Then
                If Details.hwVersion > 0 Then
                    ComboGate.Items.Add("Latched GAT0")
                    ComboGate.Items.Add("Latched /GAT0")
                    ComboGate.Items.Add("/GAT0")
                    ComboGate.Items.Add("OUT (n-2) ")
                End If
            End If

        Else
            ' "NONE" keeps comboChip non-empty so SelectedIndex 0 below is valid, while Start
            ' stays disabled.
            BtnStart.Enabled = False
            comboChip.Items.Add("NONE")
        End If

        comboChip.SelectedIndex = 0
        ' Fires ComboGate_SelectedIndexChanged, which does nothing yet because no train exists.
        ComboGate.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Locks the selection controls, enables the output routing for the model, then creates the
    ''' train with the current duty cycle and frequency.
    ''' </summary>
    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        Dim chip As Int16
        Dim index As Int16

        Dim logFreq As Double, dutyCycle As Double, trainFreq As Double

        Dim log10max As Double
        comboChip.Enabled = False
        comboChan.Enabled = False
        ComboGate.Enabled = False

        BtnStart.Enabled = False
        BtnStop.Enabled = True
        BtnPause.Enabled = True

        EnableContainer(PanelFreqMS, True)


        ' Same group number rebuild as in SetAllOutputsToDefaults, so both act on the same lines.
        chip = CType(AllGroups.IndexOf(comboChip.Text) * 4, Int16)
        index = CType(comboChan.SelectedIndex, Int16)

        Select Case G_Details.model


            Case PCIE236
                If chip = Z1 Then
                    If index = 0 Then
                        DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT0, 0, OUTENH_Z1_OUT0)
                    End If
                    If index = 1 Then
                        DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT1, 0, OUTENH_Z1_OUT1)
                    End If
                    If index = 2 Then
                        DIOsetOutputConfig(G_CardHandle, Z1, SIG_TC_OUT2, 0, OUTENH_Z1_OUT2)
                    End If
                End If
                If chip = Z2 Then
                    If index = 0 Then
                        DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT0, 0, OUTENH_Z2_OUT0)
                    End If
                    If index = 1 Then
                        DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT1, 0, OUTENH_Z2_OUT1)
                    End If
                    If index = 2 Then
                        DIOsetOutputConfig(G_CardHandle, Z2, SIG_TC_OUT2, 0, OUTENH_Z2_OUT2)
                    End If
                End If

            Case PCIE296
                If chip = Z1 Then
                    If index = 0 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_A4, 0, OUTENH_Z1_OUT0)
                        ' The second line of the counter 0 pair is set with 1 where the first uses
                        ' 0, the same pairing SetAllOutputsToDefaults clears.
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_A3, 1, OUTENH_Z1_OUT0)
                    End If
                    If index = 1 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C7, 0, OUTENH_Z1_OUT1)
                    End If
                    If index = 2 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C4, 0, OUTENH_Z1_OUT2)
                    End If
                End If
                If chip = Z2 Then
                    If index = 0 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_C0, 0, OUTENH_Z2_OUT0)
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B7, 1, OUTENH_Z2_OUT0)
                    End If
                    If index = 1 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B4, 0, OUTENH_Z2_OUT1)
                    End If
                    If index = 2 Then
                        DIOsetOutputConfig(G_CardHandle, Y2, SIG_PPI_B1, 0, OUTENH_Z2_OUT2)
                    End If
                End If

        End Select

        ' The ratio runs from 0 to 1: 500/1000 gives 0.5. It is inverted for the Mark/Space
        ' direction, as in TrackBarMS_ValueChanged.
        dutyCycle = 1.0 - TrackBarMS.Value / TrackBarMS.Maximum


        ' Same log mapping as TrackBarFreq_ValueChanged: bar position 0 gives 10^0 = 1 Hz and
        ' Maximum gives 5000000 Hz.
        log10max = Math.Log10(5000000.0)
        logFreq = TrackBarFreq.Value * log10max / TrackBarFreq.Maximum
        trainFreq = Math.Pow(10.0, logFreq)
        ' Frequencies are clamped to a lower bound of 0.01526 before reaching the driver.
        If trainFreq <= 0.01526 Then trainFreq = 0.01526

        ' The gate passed is the combo index, so the ComboGate item order must match the library's
        ' gate numbering.
        G_PWMHandle = TCsetPWMTrain(G_CardHandle, chip, index, -1, -1, CType(ComboGate.SelectedIndex, Int16), dutyCycle, trainFreq)

        ' On failure G_PWMHandle keeps the negative code, so the handlers that test G_PWMHandle >=
        ' 0 make no train calls.
        If G_PWMHandle < 0 Then
            Call ReportError(G_PWMHandle)
            Return
        End If
    End Sub

    ''' <summary>
    ''' Frees the train, resets the output routing and returns the controls to the pre-start state.
    ''' </summary>
    Private Sub BtnStop_Click(sender As Object, e As EventArgs) Handles BtnStop.Click
        TCfreePWMTrain(G_CardHandle, G_PWMHandle)
        G_PWMHandle = -1

        SetAllOutputsToDefaults()

        comboChip.Enabled = True
        comboChan.Enabled = True
        ComboGate.Enabled = True

        BtnStart.Enabled = True
        BtnStop.Enabled = False
        BtnPause.Enabled = False

        EnableContainer(PanelFreqMS, False)
    End Sub

    ''' <summary>
    ''' Toggling the panel doubles as the pause flag: an enabled panel means running (flag 1), a
    ''' disabled one means paused (flag 0).
    ''' </summary>
    Private Sub BtnPause_Click(sender As Object, e As EventArgs) Handles BtnPause.Click
        If G_PWMHandle >= 0 Then
            EnableContainer(PanelFreqMS, Not PanelFreqMS.Enabled)
            Dim flg As Int16
            If PanelFreqMS.Enabled Then
                flg = 1
            Else
                flg = 0
            End If
            TCcontrolPWMTrain(G_CardHandle, G_PWMHandle, 1, flg)
        End If
    End Sub

    ''' <summary>
    ''' Also fires when FillControlsWithResources sets the index; the handle test keeps that from
    ''' reaching the driver.
    ''' </summary>
    Private Sub ComboGate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboGate.SelectedIndexChanged
        If G_PWMHandle >= 0 Then
            TCchangePWMTrainGate(G_CardHandle, G_PWMHandle, CType(ComboGate.SelectedIndex, Int16))
        End If
    End Sub

    ''' <summary>
    ''' Maps the bar position logarithmically to a frequency, shows it with a unit chosen by size,
    ''' and updates a running train.
    ''' </summary>
    Private Sub TrackBarFreq_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarFreq.ValueChanged
        Dim log10max As Double, logFreq As Double, trainFreq As Double

        log10max = Math.Log10(5000000.0)
        logFreq = TrackBarFreq.Value * log10max / TrackBarFreq.Maximum
        trainFreq = Math.Pow(10.0, logFreq)
        If trainFreq <= 0.01526 Then trainFreq = 0.01526

        ' Each range keeps about three significant digits, e.g. 2500 Hz shows as "2.50 KHZ" and
        ' 150000 Hz as "150 KHZ".
        If trainFreq > 1000000 Then
            LabelActFreq.Text = Format(trainFreq / 1000000.0, "0.00") + " MHZ"

        ElseIf trainFreq > 100000 Then
            LabelActFreq.Text = Format(trainFreq / 1000.0, "0") + " KHZ"

        ElseIf trainFreq > 10000 Then
            LabelActFreq.Text = Format(trainFreq / 1000.0, "0.0") + " KHZ"

        ElseIf trainFreq > 1000 Then
            LabelActFreq.Text = Format(trainFreq / 1000.0, "0.00") + " KHZ"

        ElseIf trainFreq > 100 Then
            LabelActFreq.Text = Format(trainFreq, "0.0") + " HZ"

        ElseIf trainFreq > 10 Then
            LabelActFreq.Text = Format(trainFreq, "0.00") + " HZ"

        Else
            LabelActFreq.Text = Format(trainFreq, "0.000") + " HZ"
        End If

        ' Repaints the label at once so it keeps up while the bar is dragged.
        LabelActFreq.Refresh()

        If G_PWMHandle >= 0 Then
            TCchangePWMTrainFreq(G_CardHandle, G_PWMHandle, trainFreq)
        End If
    End Sub

    ''' <summary>
    ''' Shows the bar position as a percentage and sends the inverted ratio to a running train.
    ''' </summary>
    Private Sub TrackBarMS_ValueChanged(sender As Object, e As EventArgs) Handles TrackBarMS.ValueChanged
        Dim dutyCycle As Double

        ' For example Value 250 of Maximum 1000 gives 0.25, shown as "25.00 %", and 0.75 is sent
        ' to the train.
        dutyCycle = TrackBarMS.Value / TrackBarMS.Maximum

        LabelActMS.Text = Format(dutyCycle * 100, "0.00") + " %"

        If G_PWMHandle >= 0 Then
            ' Invert due to Mark/Space direction
            dutyCycle = 1.0 - dutyCycle

            TCchangePWMTrainDutyCycle(G_CardHandle, G_PWMHandle, dutyCycle)
        End If
    End Sub

End Class
