Imports Norrabex.DIO_TC.DIO_TC


Public Class FormTCCount

    ''' <summary>
    ''' This wraps the board details so they can be kept in the cards ArrayList.
    ''' </summary>
    Public Class cardDetails
        Public Details As Board_Details_T
    End Class

    Dim cards As ArrayList
    Dim AllGroups(5) As String
    ''' <summary>
    ''' -1 means nothing is claimed; the handlers test for &gt;= 0 before using a handle.
    ''' </summary>
    Dim G_CardHandle As Short = -1
    Dim G_CounterHandle As Short = -1
    Dim InTimer As Boolean
#Region "Form functions"

    Public Sub SetBoardList(ByVal Cardtypes() As Short)

        Dim BoardNo, FoundCards As Short
        Dim index As Integer
        Dim NumOfSpecs As Integer = Cardtypes.Length
        Dim BoardDetails As Board_Details_T

        comboModel.Items.Clear()
        'try all possible cards
        FoundCards = 0
        'declare card details struct
        BoardDetails = New Board_Details_T
        'for each possible card
        For BoardNo = 0 To 255

            'get the details
            If GetBoardDetailsEx(BoardNo, BoardDetails) = 0 Then

                'see if its an acceptable card
                For index = 0 To NumOfSpecs - 1

                    ' A result of 1 means the board type belongs to the accepted model.
                    If BoardTypeMatchesModel(BoardDetails.boardtype, Cardtypes(index)) = 1 Then

                        'Store the board details in our list 
                        Dim cardDetail As New cardDetails
                        cardDetail.Details = BoardDetails
                        ' The cards list is filled in step with comboModel.Items, so
                        ' BtnRegister_Click can use the combo index directly.
                        cards.Add(cardDetail)
                        'add the card to the comboBox
                        comboModel.Items.Add(BoardDetails.cardDesc)
                        FoundCards = FoundCards + 1
                        ' Now we have added the card there is no need to continue
                        ' the inner for loop, that checks if the card is acceptable 
                        Exit For

                    End If

                Next
            End If
        Next

        'if no cards found then change boxes to reflect this
        If FoundCards = 0 Then
            ' With no cards found, the Use button stays disabled, so no card can be registered.
            comboModel.ForeColor = System.Drawing.Color.Red
            comboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
            btnRegister.Enabled = False
        Else
            btnRegister.Enabled = True
            comboModel.SelectedIndex = 0
        End If
    End Sub

    Public Sub ReportError(ByVal code As Short)
        Dim ErrorString As String
        ErrorString = GetErrorMessage(code)
        'convert to a message string and display
        MessageBox.Show(ErrorString, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
    End Sub

    Private Sub FormTCCount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The bound 8 gives nine entries, 0 to 8.
        Dim CardList(8) As Short

        cards = New ArrayList

        'initialise global card data
        G_CardHandle = -1

        'initialise card supported list
        CardList(0) = PC212E 'PC212 32 channels 20kV/ms d-i/o, counter timer
        CardList(1) = PCI215 'PCI215 224 channels 20kV/ms d-i/o
        CardList(2) = PC218E 'PCI218 0 channels 20kV/ms d-i/o, high current
        CardList(3) = PCI224 'PCI224 48 channels 200kV/ms d-i/o, counter timer
        CardList(4) = PCI230 'PCI230 32 channels 200kV/ms d-i/o, 32 bit event counters
        CardList(5) = PCI234 'PCI234 64 channels 200kV/ms d-i/o
        CardList(6) = PCI260 'PCI260 64 channels 200kV/ms d-i/o, counter timer
        CardList(7) = PCIE236alt '32 Channel Counter Timer (quartz clocks)
        CardList(8) = PCIE296 '32 Channel Counter Timer (crystal clocks)

        'request card resources
        AllGroups(0) = "X1" 'first group of 16 input/output lines
        AllGroups(1) = "X2" 'second group of 16 input/output lines
        AllGroups(2) = "Y1" 'first group of 16 input/output lines
        AllGroups(3) = "Y2" 'second group of 16 input/output lines
        AllGroups(4) = "Z1" 'first group of 16 input/output lines
        AllGroups(5) = "Z2" 'second group of 16 input/output lines

        G_CardHandle = -1
        G_CounterHandle = -1
        InTimer = False

        Me.SetBoardList(CardList)
    End Sub

    Private Sub FormTCCount_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed

        cards.Clear()
        'if a counter set then stop it
        If (G_CounterHandle >= 0) Then
            TCfreeEventCounter(G_CardHandle, G_CounterHandle)
        End If

        'if a card set then free the card
        If (G_CardHandle >= 0) Then
            FreeBoard(G_CardHandle)
        End If

    End Sub

#End Region

#Region "CallBack_functions"

    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        'Quit application
        Me.Close()
    End Sub

    Private Sub BtnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        Dim cardIndex As Integer = comboModel.SelectedIndex

        If (cardIndex >= 0 AndAlso cardIndex < cards.Count) Then

            Dim cardData As cardDetails = cards(cardIndex)

            'register our card to get a handle
            G_CardHandle = registerBoardEx(cardData.Details.cardNo)
            ' A negative handle is an error code, passed on to ReportError.
            If (G_CardHandle < 0) Then
                ReportError(G_CardHandle)
            Else
                'add succeeded
                'disable the combo box
                comboModel.Enabled = False
                btnRegister.Enabled = False

                'get details on the card and add to engine list
                Call FillControlsWithResources(cardData.Details)

                'enable panel
                Panel1.Enabled = True
            End If
        End If
    End Sub

    Private Sub FillControlsWithResources(ByRef details As Board_Details_T)
        Dim AvailableGroup As Short = -1
        comboChip.Items.Clear()
        Dim ResourceIndex As Short
        For ResourceIndex = 0 To AllGroups.Length - 1

            ' Groups are numbered in steps of 4, so AllGroups index 2 ("Y1") is probed as group 8.
            Dim Group As Short = ResourceIndex * 4
            If (TCisAvailable(G_CardHandle, Group, 0) = 1) Then
                comboChip.Items.Add(AllGroups(ResourceIndex))
                ' This ends up as the last available group, which is used for the clock probe.
                AvailableGroup = Group
            End If
        Next
        If (AvailableGroup < 0) Then
            BtnStart.Enabled = False
            comboChip.Items.Add("NONE")
        End If

        '-----------------------------------------
        'GET CLOCK: Read clock on board
        Dim ClockCode As Short
        If (AvailableGroup >= 0) Then
            ' This sets channel 0 of the last available group to the 10 MHz clock, then reads it
            ' back. A result of -1 hides the clock choice.
            Call TCsetClock(G_CardHandle, AvailableGroup, 0, CLK_10MHZ)
            If (TCgetClock(G_CardHandle, AvailableGroup, 0, ClockCode) = -1) Then
                LabelClock.Visible = False
                comboClock.Visible = False
            End If
        End If

        comboChip.SelectedIndex = 0
        comboChan.SelectedIndex = 0
        ' Index 1 selects "10 MHz" as the default clock source.
        comboClock.SelectedIndex = 1
    End Sub

#End Region

#Region "Event Counter"

    'Event counter
    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStart.Click
        Dim group As Short
        Dim chan As Short
        Dim ClockCode As Short

        ' This reverses the mapping above: the chip name's position in AllGroups times 4, so "Z1"
        ' gives group 16.
        group = Array.IndexOf(AllGroups, Me.comboChip.Text) * 4
        chan = comboChan.SelectedIndex
        ' The clock code is the list position, so the comboClock items must stay in the DLL's
        ' clock-code order.
        ClockCode = comboClock.SelectedIndex

        'Set up dedicated event count on counter/timer channel
        G_CounterHandle = TCsetEventCounter(G_CardHandle, group, chan, ClockCode)    'Start event counter
        ' A negative result is an error code rather than a counter handle.
        If G_CounterHandle < 0 Then
            ReportError(G_CounterHandle)
        Else
            comboChip.Enabled = False
            comboChan.Enabled = False
            comboClock.Enabled = False
            BtnStart.Enabled = False
            BtnStop.Enabled = True
            BtnReset.Enabled = True
            ' Image 0 is LED_OFF, which clears the overflow indicator.
            labelCounterOverflow.ImageIndex = 0
            'start reading data
            InTimer = False
            ' InTimer is cleared before polling starts.
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStop.Click

        ' The timer is stopped before the counter is freed, so no tick reads a freed handle.
        Timer1.Enabled = False
        TCfreeEventCounter(G_CardHandle, G_CounterHandle)
        ' With -1 here, later ticks and resets skip the hardware calls.
        G_CounterHandle = -1
        comboChip.Enabled = True
        comboChan.Enabled = True
        comboClock.Enabled = True
        BtnStart.Enabled = True
        BtnStop.Enabled = False
        BtnReset.Enabled = False
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnReset.Click
        If G_CounterHandle >= 0 Then
            TCresetEventCounter(G_CardHandle, G_CounterHandle)
        End If
        labelCounterOverflow.ImageIndex = 0
    End Sub

    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (InTimer = False) Then
            InTimer = True
        End If
        If G_CounterHandle >= 0 Then
            ' UInt32 holds the full 32-bit count, so 4294967295 shows as "0xFFFFFFFF" in hex.
            Dim ValueRead As UInt32
            Dim Result As Short
            Result = TCgetEventCount(G_CardHandle, G_CounterHandle, ValueRead)
            If checkBoxHex.Checked Then
                textBoxCount.Text = "0x" & ValueRead.ToString("X")
            Else
                textBoxCount.Text = ValueRead.ToString()
            End If
            ' A positive result lights the overflow LED (image 1). Any other nonzero result
            ' stops the polling.
            If Result > 0 Then
                labelCounterOverflow.ImageIndex = 1
            ElseIf Result <> 0 Then
                'Stop timer when error is detected
                Timer1.Enabled = False
            End If
            InTimer = False
        End If
    End Sub

#End Region

End Class
