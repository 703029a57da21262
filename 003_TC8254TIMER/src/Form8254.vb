' Configures and watches the three counters of each timer chip on a card through the DIO_TC
' library. Load lists the supported boards, and BtnRegister_Click gets a handle that every later
' library call uses until FormClosed frees it. FillControlsWithResources then loads each available
' chip with default mode, clock, gate, count and pin routing. Most methods act on the shared
' G_Group and G_Chip pair (chip = 4 × group), so these must point at a chip before WriteCount or
' any Change method is called. The G_Save arrays keep the control values for each group across
' chip switches, and Timer1 polls counts and status.
Imports Norrabex.DIO_TC

Public Class Form8254
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one cardDetails per supported board found by SetBoardList, in the same order as the
    ''' ComboModel items, so a combo index picks the matching entry.
    ''' </summary>
    Private cards As ArrayList
    ''' <summary>
    ''' Describes the output-pin choices for one counter. NumPins is the number of names shown in
    ''' its pin combo, in the order Name1, Name2, Name3. Combo index 1 routes through Chip1/Signal1
    ''' and index 2 through Chip2/Signal2.
    ''' </summary>
    Structure TOutputPinInfo
        Public NumPins As Integer     '1,2 or 3
        Public Name1 As String
        Public Name2 As String
        Public Name3 As String
        Public Chip1 As Int16     'set to 16 or 20
        Public Chip2 As Int16         'set to 16 or 20
        Public Signal1 As Int16   'set to the signal that inverts output on chip1
        Public Signal2 As Int16   'set to the signal that inverts output on chip2
    End Structure
    ''' <summary>
    ''' Group names by group index 0 to 5; group i sits on chip number 4 × i. The seventh slot is
    ''' never filled.
    ''' </summary>
    Private AllGroups(6) As String
    ''' <summary>
    ''' Re-entrancy flag for Timer1_Tick, so that a tick arriving while an error box from an earlier
    ''' tick is still open does nothing.
    ''' </summary>
    Private InTimer As Boolean
    ''' <summary>
    ''' Maps a ComboChip item index to its group index, because only available chips are listed. For
    ''' example, if only X1 and Z1 exist this holds 0 and 4 in its first two slots.
    ''' </summary>
    Private G_TabToGroup() As Int16 = New Int16(6) {}
    ''' <summary>
    ''' Negative means no board is registered. FormClosed frees the board only when this is 0 or
    ''' more.
    ''' </summary>
    Private G_SelectedCardHandle As Int16 = -1
    Private G_Chip As Int16                   'current chip number
    Private G_Group As Int16                  'ordinal number of current group
    ''' <summary>
    ''' The G_Save arrays are indexed (group, counter) and hold the control state of groups that are
    ''' not currently shown: combo indexes here and below, and the raw hex text in G_SaveCountStr.
    ''' </summary>
    Private G_SaveMode(,) As Int16 = New Int16(6, 3) {}
    Private G_SaveClock(,) As Int16 = New Int16(6, 3) {}
    Private G_SaveGate(,) As Int16 = New Int16(6, 3) {}
    Private G_SavePins(,) As Int16 = New Int16(6, 3) {}
    Private G_SaveCountStr(,) As String = New String(6, 3) {}
    ''' <summary>
    ''' Filled per model in FillControlsWithResources. Only groups 4 and 5 ever get a nonzero
    ''' NumPins.
    ''' </summary>
    Private G_OutputPinInfo(,) As TOutputPinInfo = New TOutputPinInfo(6, 3) {}
    ''' <summary>
    ''' The six mode help texts become the tooltip on ComboMode0 through ChangeMode, chosen by mode
    ''' index 0 to 5.
    ''' </summary>
    Private G_Mode0Help As String = "MODE 0 : INTERRUPT ON TERMINAL COUNT" & Environment.NewLine & "Mode 0 is typically used for event counting." & Environment.NewLine & "After the Control Word is written, OUT is initially low," & Environment.NewLine & "and will remain low until the Counter reaches zero." & Environment.NewLine & "OUT then goes high and remains high until a new count or" & Environment.NewLine & "a new Mode 0 Control Word is written into the Counter." & Environment.NewLine & "" & Environment.NewLine & "GATE = HIGH enables counting" & Environment.NewLine & "GATE = LOW disables counting." & Environment.NewLine
    Private G_Mode1Help As String = "MODE 1 : HARDWARE RETRIGGERABLE ONE-SHOT" & Environment.NewLine & "OUT will be initially high." & Environment.NewLine & "OUT will go low on the CLK pulse following a trigger to begin the one-shot pulse," & Environment.NewLine & "and will remain low until the Counter reaches zero." & Environment.NewLine & "OUT will then go high and remain high until the CLK pulse after the next trigger." & Environment.NewLine
    Private G_Mode2Help As String = "MODE 2 : RATE GENERATOR" & Environment.NewLine & "This Mode functions like a divide-by-N counter." & Environment.NewLine & "It is typically used to generatea Real Time Clock interrupt." & Environment.NewLine & "OUT will initially be high." & Environment.NewLine & "When the initial count has decremented to 1, OUT goes low for one CLK pulse." & Environment.NewLine & "OUT then goes high again, the Counter reloads the initial count and the process is repeated." & Environment.NewLine & "Mode 2 is periodic; the same sequence is repeated indefinitely." & Environment.NewLine & "For an initial count of N, the sequence repeats every N CLK cycles." & Environment.NewLine & "" & Environment.NewLine & "GATE = HIGH enables counting" & Environment.NewLine & "GATE = LOW disables counting." & Environment.NewLine
    Private G_Mode3Help As String = "MODE 3 : SQUARE WAVE MODE" & Environment.NewLine & "Mode 3 is typically used for Baud rate generation." & Environment.NewLine & "Mode 3 is similar to Mode 2 except for the duty cycle of OUT." & Environment.NewLine & "OUT will initially be high." & Environment.NewLine & "When half the initial count has expired, OUT goes low for the remainder of the count." & Environment.NewLine & "Mode 3 is periodic; the sequence above is repeated indefinitely." & Environment.NewLine & "An initial count of N results in a squarewave with a period of N CLK cycles." & Environment.NewLine & "" & Environment.NewLine & "GATE = HIGH enables counting" & Environment.NewLine & "GATE = LOW disables counting." & Environment.NewLine
    Private G_Mode4Help As String = "MODE 4 : SOFTWARE TRIGGERED STROBE" & Environment.NewLine & "OUT will be initiallyhigh." & Environment.NewLine & "When the initial count expires, OUT will go low for one CLK pulse and then go high again." & Environment.NewLine & "The counting sequence is 'triggered' by writing the initial count." & Environment.NewLine & "" & Environment.NewLine & "GATE = HIGH enables counting" & Environment.NewLine & "GATE = LOW disables counting." & Environment.NewLine
    Private G_Mode5Help As String = "MODE 5 : HARDWARE TRIGGERED STROBE (RETRIGGERABLE)" & Environment.NewLine & "OUT will initially be high." & Environment.NewLine & "Counting is triggered by a rising edge of GATE." & Environment.NewLine & "When the initial count has expired, OUT will go low for one CLK pulse and then go high again." & Environment.NewLine
    ''' <summary>
    ''' Shows the library's text for a failing result code. The button the user picks is not used,
    ''' so control simply returns to the caller.
    ''' </summary>
    Public Sub ReportError(ByVal code As Int16)
        Dim ErrorString As String
        ErrorString = DIO_TC.GetErrorMessage(code)
        MessageBox.Show(ErrorString,
                    "DIO_TC DLL Error",
                    MessageBoxButtons.OKCancel,
                    MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Releases the registered board handle when the window closes. If no board was ever registered
    ''' the handle is still -1 and nothing is freed.
    ''' </summary>
    Private Sub Form8254_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If G_SelectedCardHandle >= 0 Then
            DIO_TC.FreeBoard(G_SelectedCardHandle)
        End If

    End Sub

    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' For each counter, the pin combo gets NumPins entries and index 0 is selected. A counter with
    ''' NumPins 0 has its combo and label hidden. Changing SelectedIndex in code does not raise
    ''' SelectionChangeCommitted, so nothing is written to the card here.
    ''' </summary>
    Private Sub SetupComboPins()
        'Sets up the pin comboboxes, based on the structure G_OutputPinInfo.
        Dim i As Integer, n As Integer, p As Integer
        ComboPins0.Items.Clear()
        ComboPins1.Items.Clear()
        ComboPins2.Items.Clear()
        n = G_OutputPinInfo(G_Group, 0).NumPins
        If n > 0 Then
            ComboPins0.Items.Add(G_OutputPinInfo(G_Group, 0).Name1)
            If n >= 2 Then ComboPins0.Items.Add(G_OutputPinInfo(G_Group, 0).Name2)
            If n >= 3 Then ComboPins0.Items.Add(G_OutputPinInfo(G_Group, 0).Name3)
            ComboPins0.Visible = True
            LabelPins0.Visible = True
            ComboPins0.SelectedIndex = 0    'turn pin source off initially
        Else
            ComboPins0.Visible = False
            LabelPins0.Visible = False
        End If
        n = G_OutputPinInfo(G_Group, 1).NumPins
        If n > 0 Then
            ComboPins1.Items.Add(G_OutputPinInfo(G_Group, 1).Name1)
            If n >= 2 Then ComboPins1.Items.Add(G_OutputPinInfo(G_Group, 1).Name2)
            If n >= 3 Then ComboPins1.Items.Add(G_OutputPinInfo(G_Group, 1).Name3)
            ComboPins1.Visible = True
            LabelPins1.Visible = True
            ComboPins1.SelectedIndex = 0
        Else
            ComboPins1.Visible = False
            LabelPins1.Visible = False
        End If
        n = G_OutputPinInfo(G_Group, 2).NumPins
        If n > 0 Then
            ComboPins2.Items.Add(G_OutputPinInfo(G_Group, 2).Name1)
            If n >= 2 Then ComboPins2.Items.Add(G_OutputPinInfo(G_Group, 2).Name2)
            If n >= 3 Then ComboPins2.Items.Add(G_OutputPinInfo(G_Group, 2).Name3)
            ComboPins2.Visible = True
            LabelPins2.Visible = True
            ComboPins2.SelectedIndex = 0
        Else
            ComboPins2.Visible = False
            LabelPins2.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Probes board numbers 0 to 255 and keeps each board whose type matches any model in
    ''' Cardtypes. The list order fixes the index mapping between ComboModel and cards. With no
    ''' match the register button stays disabled, so no handle can be obtained.
    ''' </summary>
    Public Sub SetBoardList(ByVal Cardtypes() As Short)
        Dim cardIndex As Int32
        Dim BoardDetails As DIO_TC.Board_Details_T
        Dim numCards As Int16
        Dim boardNum As Int16
        Dim numInList As Int32 = Cardtypes.Length
        Dim I As cardDetails
        ComboModel.Items.Clear()                          ' Empty card list box
        numCards = 0                                      ' No cards yet
        boardNum = 0                                      ' count of boards found

        ' A nonzero result from GetBoardDetailsEx is treated as no board at that number and the
        ' loop moves on.
        BoardDetails = New DIO_TC.Board_Details_T


        ' Read in details of each card

        For boardNum = 0 To 255

            ' Read board details - ignore error if board not present

            If (DIO_TC.GetBoardDetailsEx(boardNum, BoardDetails) = 0) Then

                ' Check that the type found is in the list of supported cards

                For cardIndex = 0 To numInList - 1

                    ' Is this board supported?

                    If DIO_TC.BoardTypeMatchesModel(BoardDetails.boardtype, Cardtypes(cardIndex)) = 1 Then

                        ' We have found a board, so add it in
                        I = New cardDetails
                        I.Details = BoardDetails
                        cards.Add(I)                     'Save its details in the global cards array
                        ComboModel.Items.Add(BoardDetails.cardDesc) 'add the card to the combo box  
                        numCards += 1                     ' increment count of supported cards
                        ' Leaving after the first matching model means a board is added once, even
                        ' if it matches several entries in Cardtypes.
                        Exit For
                    End If
                Next
            End If
        Next boardNum

        If numCards = 0 Then                             ' Looped through list and no cards
            ComboModel.ForeColor = System.Drawing.Color.Red
            ComboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
            BtnRegister.Enabled = False                   ' Disable register button
        Else
            BtnRegister.Enabled = True
            ComboModel.SelectedIndex = 0                  ' Set list box to first card
        End If

    End Sub


    ''' <summary>
    ''' Sets up the model list and group names, disables the counter controls until a board is
    ''' registered, then fills the board list.
    ''' </summary>
    Private Sub Form8254_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CardType(13) As Int16
        cards = New ArrayList
        G_SelectedCardHandle = -1

        ' The supported models that SetBoardList compares each found board against.
        CardType(0) = DIO_TC.PC212E
        CardType(1) = DIO_TC.PC214E
        CardType(2) = DIO_TC.PC215E
        CardType(3) = DIO_TC.PC218E
        CardType(4) = DIO_TC.PC24E
        CardType(5) = DIO_TC.PC26AT
        CardType(6) = DIO_TC.PC27E
        CardType(7) = DIO_TC.PC30AT
        CardType(8) = DIO_TC.PCI224
        CardType(9) = DIO_TC.PCI230
        CardType(10) = DIO_TC.PCI234
        CardType(11) = DIO_TC.PCI260
        CardType(12) = DIO_TC.PCIE236alt
        CardType(13) = DIO_TC.PCIE296


        AllGroups(0) = "X1"
        AllGroups(1) = "X2"
        AllGroups(2) = "Y1"
        AllGroups(3) = "Y2"
        AllGroups(4) = "Z1"
        AllGroups(5) = "Z2"

        ' These stay disabled until BtnRegister_Click gets a valid handle, so no control can call
        ' the library with handle -1.
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        ComboChip.Enabled = False

        ' Initialize some stuff for 215 and 220 and analog
        G_SavePins(4, 0) = 0
        G_SavePins(4, 1) = 0
        G_SavePins(4, 2) = 0
        G_SavePins(5, 0) = 0
        G_SavePins(5, 1) = 0
        G_SavePins(5, 2) = 0

        G_SelectedCardHandle = -1               'no card selected yet

        InTimer = False            ' Avoid concurrency between init and timer routines

        ToolTip1.Active = True     'The descriptions of the modes will be displayed to the user as tooltips
        ToolTip1.SetToolTip(ComboMode0, "")    'no tooltip at the moment
        ' Runs last, once cards exists, because SetBoardList adds to it.
        SetBoardList(CardType)

    End Sub

    ''' <summary>
    ''' Registers the board chosen in ComboModel. A negative return is an error code, which is
    ''' reported, and the form stays unregistered. On success the model choice is locked and
    ''' FillControlsWithResources loads every chip.
    ''' </summary>
    Private Sub BtnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRegister.Click
        Dim I As cardDetails

        If (ComboModel.SelectedIndex < cards.Count) Then
            I = CType(cards(ComboModel.SelectedIndex), cardDetails)
            G_SelectedCardHandle = DIO_TC.registerBoardEx(I.Details.cardNo)

            If (G_SelectedCardHandle < 0) Then
                ReportError(G_SelectedCardHandle)
            Else


                ComboModel.Enabled = False
                BtnRegister.Enabled = False
                ComboChip.Enabled = True
                GroupBox1.Enabled = True
                GroupBox2.Enabled = True
                GroupBox3.Enabled = True
                FillControlsWithResources(I.Details)
                Panel1.Enabled = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Decides whether a chip has a settable clock by writing clock source 0 to counter 0 and
    ''' reading it back: a 0 result from TCgetClock counts as present. A negative chip returns False
    ''' without touching the card. The write is a side effect; here it matches the default clock
    ''' index 0 already loaded.
    ''' </summary>
    Public Function hasCTC(ByVal CardHandle As Int16, ByRef chip As Int16) As Boolean
        'Checks clock 0 of all chips for a valid CTC object on the chip.
        Dim clockNo As Int16
        If chip >= 0 Then
            DIO_TC.TCsetClock(CardHandle, chip, 0, 0)
            If DIO_TC.TCgetClock(CardHandle, chip, 0, clockNo) = 0 Then
                hasCTC = True
            Else
                hasCTC = False
            End If
        Else
            hasCTC = False
        End If

    End Function

    ''' <summary>
    ''' Relabels item 7 of the three clock combos for the current group's pair, for example groups 2
    ''' and 3 give "Ext Clk Y1/Y2". The combos need at least eight items.
    ''' </summary>
    Public Sub FixComboClock()
        Dim s As String

        ' Fix issue with splitting PCI_QUAD04 into 2 devices
        Select Case G_Group
            Case 0, 1
                s = "Ext Clk X1/X2"
            Case 2, 3
                s = "Ext Clk Y1/Y2"
            Case 4, 5
                s = "Ext Clk Z1/Z2"
            Case Else
                s = "Ext Clk"
        End Select

        ComboClock0.Items(7) = s
        ComboClock1.Items(7) = s
        ComboClock2.Items(7) = s

    End Sub

    ''' <summary>
    ''' Adapts the combo labels to the model, sets default control values, builds the pin table, and
    ''' then loads every available chip on the card with those defaults. It ends by selecting a
    ''' default chip and starting the poll timer. It runs once, right after registration, with
    ''' G_SelectedCardHandle already valid.
    ''' </summary>
    Public Sub FillControlsWithResources(ByVal Details As DIO_TC.Board_Details_T)
        Dim card As Int16
        card = Details.model

        Dim i, j, k As Int32
        Dim chip As Int16
        Dim ChipIndex As Int32
        Dim DefaultChipNum As Int16
        Dim DefaultChipIndex As Int32

        ' Gate item 2 is the default gate selection below, and it is renamed here for models whose
        ' gate pin has a different use.
        If card = DIO_TC.PCI230 Then
            ComboGate0.Items(2) = "GAT0 (PPIXC0)"
            ComboGate1.Items(2) = "GAT1 (PPIXC1)"
            ComboGate2.Items(2) = "GAT2 (PPIXC2)"
        ElseIf card = DIO_TC.PCI260 Then
            If Details.hwVersion > 0 Then
                ComboGate0.Items(2) = "GAT0 (EXTTRIG)"
                ComboGate1.Items(2) = "GAT1 (EXTTRIG)"
                ComboGate2.Items(2) = "GAT2 (EXTTRIG)"
            Else
                ComboGate0.Items(2) = "GAT0 (Reserved)"
                ComboGate1.Items(2) = "GAT1 (Reserved)"
                ComboGate2.Items(2) = "GAT2 (Reserved)"
            End If
        End If
        ' For the model value 486 with a nonzero hwVersion, gate items 4 to 7 get their own names.
        If card = 486 Then
            If Details.hwVersion > 0 Then

                ComboGate0.Items(4) = "Latched GAT0"
                ComboGate1.Items(4) = "Latched GAT1"
                ComboGate2.Items(4) = "Latched GAT2"

                ComboGate0.Items(5) = "Latched /GAT0"
                ComboGate1.Items(5) = "Latched /GAT1"
                ComboGate2.Items(5) = "Latched /GAT2"

                ComboGate0.Items(6) = "/GAT0"
                ComboGate1.Items(6) = "/GAT1"
                ComboGate2.Items(6) = "/GAT2"

                ComboGate0.Items(7) = "OUT (n-2)"
                ComboGate1.Items(7) = "OUT (n-2)"
                ComboGate2.Items(7) = "OUT (n-2)"
            End If
        End If

        ' Defaults for every counter: mode 3, clock index 0, gate index 2 and count 0000. The loop
        ' below writes these to every chip.
        ComboMode0.SelectedIndex = 3
        ComboMode1.SelectedIndex = 3
        ComboMode2.SelectedIndex = 3

        ToolTip1.SetToolTip(ComboMode0, G_Mode3Help)

        ComboClock0.SelectedIndex = 0
        ComboClock1.SelectedIndex = 0
        ComboClock2.SelectedIndex = 0

        ComboGate0.SelectedIndex = 2
        ComboGate1.SelectedIndex = 2
        ComboGate2.SelectedIndex = 2

        ComboPins0.SelectedIndex = 0
        ComboPins1.SelectedIndex = 0
        ComboPins2.SelectedIndex = 0

        Edit0.Text = "0000"
        Edit1.Text = "0000"
        Edit2.Text = "0000"

        ' Load up output pin information on timer banks

        Select Case card

            ' For this model each counter of groups 4 and 5 has a single fixed pin. With NumPins 1
            ' the combo shows that pin name, and ChangePins writes nothing for it.
            Case DIO_TC.PCI215
                G_OutputPinInfo(4, 0).NumPins = 1
                G_OutputPinInfo(4, 0).Name1 = "Z1OUT0(Pin15)"
                G_OutputPinInfo(4, 1).NumPins = 1
                G_OutputPinInfo(4, 1).Name1 = "Z1OUT1(Pin55)"
                G_OutputPinInfo(4, 2).NumPins = 1
                G_OutputPinInfo(4, 2).Name1 = "Z1OUT2(Pin17)"
                G_OutputPinInfo(5, 0).NumPins = 1
                G_OutputPinInfo(5, 0).Name1 = "Z2OUT0(Pin57)"
                G_OutputPinInfo(5, 1).NumPins = 1
                G_OutputPinInfo(5, 1).Name1 = "Z2OUT1(Pin58)"
                G_OutputPinInfo(5, 2).NumPins = 1
                G_OutputPinInfo(5, 2).Name1 = "Z2OUT2(Pin20)"

            ' Three-entry layout: index 0 OFF, index 1 a pin driven through Chip1/Signal1 on the
            ' counter's own chip, and index 2 a pin driven through Chip2/Signal2 on X1.
            Case DIO_TC.PCIE236
                G_OutputPinInfo(4, 0).NumPins = 3
                G_OutputPinInfo(4, 0).Name1 = "OFF"
                G_OutputPinInfo(4, 0).Name2 = "Pin29"
                G_OutputPinInfo(4, 0).Name3 = "X1A4(Pin8)"
                G_OutputPinInfo(4, 0).Chip1 = DIO_TC.Z1
                G_OutputPinInfo(4, 0).Chip2 = DIO_TC.X1
                G_OutputPinInfo(4, 0).Signal1 = DIO_TC.SIG_TC_OUT0
                G_OutputPinInfo(4, 0).Signal2 = DIO_TC.SIG_PPI_A4

                G_OutputPinInfo(4, 1).NumPins = 3
                G_OutputPinInfo(4, 1).Name1 = "OFF"
                G_OutputPinInfo(4, 1).Name2 = "Pin30"
                G_OutputPinInfo(4, 1).Name3 = "X1C7(Pin27)"
                G_OutputPinInfo(4, 1).Chip1 = DIO_TC.Z1
                G_OutputPinInfo(4, 1).Chip2 = DIO_TC.X1
                G_OutputPinInfo(4, 1).Signal1 = DIO_TC.SIG_TC_OUT1
                G_OutputPinInfo(4, 1).Signal2 = DIO_TC.SIG_PPI_C7

                G_OutputPinInfo(4, 2).NumPins = 3
                G_OutputPinInfo(4, 2).Name1 = "OFF"
                G_OutputPinInfo(4, 2).Name2 = "Pin32"
                G_OutputPinInfo(4, 2).Name3 = "X1C4(Pin24)"
                G_OutputPinInfo(4, 2).Chip1 = DIO_TC.Z1
                G_OutputPinInfo(4, 2).Chip2 = DIO_TC.X1

                G_OutputPinInfo(4, 2).Signal1 = DIO_TC.SIG_TC_OUT2
                G_OutputPinInfo(4, 2).Signal2 = DIO_TC.SIG_PPI_C4

                G_OutputPinInfo(5, 0).NumPins = 3
                G_OutputPinInfo(5, 0).Name1 = "OFF"
                G_OutputPinInfo(5, 0).Name2 = "Pin33"
                G_OutputPinInfo(5, 0).Name3 = "X1C0(Pin23)"
                G_OutputPinInfo(5, 0).Chip1 = DIO_TC.Z2
                G_OutputPinInfo(5, 0).Chip2 = DIO_TC.X1
                G_OutputPinInfo(5, 0).Signal1 = DIO_TC.SIG_TC_OUT0
                G_OutputPinInfo(5, 0).Signal2 = DIO_TC.SIG_PPI_C0
                G_OutputPinInfo(5, 1).NumPins = 3
                G_OutputPinInfo(5, 1).Name1 = "OFF"
                G_OutputPinInfo(5, 1).Name2 = "Pin34"
                G_OutputPinInfo(5, 1).Name3 = "X1B4(Pin16)"
                G_OutputPinInfo(5, 1).Chip1 = DIO_TC.Z2
                G_OutputPinInfo(5, 1).Chip2 = DIO_TC.X1
                G_OutputPinInfo(5, 1).Signal1 = DIO_TC.SIG_TC_OUT1
                G_OutputPinInfo(5, 1).Signal2 = DIO_TC.SIG_PPI_B4
                G_OutputPinInfo(5, 2).NumPins = 3
                G_OutputPinInfo(5, 2).Name1 = "OFF"
                G_OutputPinInfo(5, 2).Name2 = "Pin35"
                G_OutputPinInfo(5, 2).Name3 = "X1B1(Pin13)"
                G_OutputPinInfo(5, 2).Chip1 = DIO_TC.Z2
                G_OutputPinInfo(5, 2).Chip2 = DIO_TC.X1
                G_OutputPinInfo(5, 2).Signal1 = DIO_TC.SIG_TC_OUT2
                G_OutputPinInfo(5, 2).Signal2 = DIO_TC.SIG_PPI_B1


            ' Two-entry layout: OFF, or one pin reached through Chip1/Signal1 on Y2.
            Case DIO_TC.PCIE296
                G_OutputPinInfo(4, 0).NumPins = 2
                G_OutputPinInfo(4, 0).Name1 = "OFF"
                G_OutputPinInfo(4, 0).Name2 = "Y2A4(Pin90)"
                G_OutputPinInfo(4, 0).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(4, 0).Signal1 = DIO_TC.SIG_PPI_A4

                G_OutputPinInfo(4, 1).NumPins = 2
                G_OutputPinInfo(4, 1).Name1 = "OFF"
                G_OutputPinInfo(4, 1).Name2 = "Y2C7(Pin52)"
                G_OutputPinInfo(4, 1).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(4, 1).Signal1 = DIO_TC.SIG_PPI_C7

                G_OutputPinInfo(4, 2).NumPins = 2
                G_OutputPinInfo(4, 2).Name1 = "OFF"
                G_OutputPinInfo(4, 2).Name2 = "Y2C4(Pin80)"
                G_OutputPinInfo(4, 2).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(4, 2).Signal1 = DIO_TC.SIG_PPI_C4

                G_OutputPinInfo(5, 0).NumPins = 2
                G_OutputPinInfo(5, 0).Name1 = "OFF"
                G_OutputPinInfo(5, 0).Name2 = "Y2C0(Pin66)"
                G_OutputPinInfo(5, 0).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(5, 0).Signal1 = DIO_TC.SIG_PPI_C0

                G_OutputPinInfo(5, 1).NumPins = 2
                G_OutputPinInfo(5, 1).Name1 = "OFF"
                G_OutputPinInfo(5, 1).Name2 = "Y2B4(Pin74)"
                G_OutputPinInfo(5, 1).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(5, 1).Signal1 = DIO_TC.SIG_PPI_B4

                G_OutputPinInfo(5, 2).NumPins = 2
                G_OutputPinInfo(5, 2).Name1 = "OFF"
                G_OutputPinInfo(5, 2).Name2 = "Y2B1(Pin58)"
                G_OutputPinInfo(5, 2).Chip1 = DIO_TC.Y2
                G_OutputPinInfo(5, 2).Signal1 = DIO_TC.SIG_PPI_B1

            ' Other models get no pin combos in any group, so SetupComboPins hides them all.
            Case Else
                For j = 0 To 5
                    For k = 0 To 2
                        G_OutputPinInfo(j, k).NumPins = 0
                    Next
                Next
        End Select

        ComboChip.Items.Clear()
        DefaultChipNum = -1
        DefaultChipIndex = 0

        For i = 0 To 5
            ' Chips are numbered 4 apart, giving 0, 4, 8, 12, 16 and 20 for groups X1 to Z2.
            chip = CType(i * 4, Int16)
            If DIO_TC.TCisAvailable(G_SelectedCardHandle, chip, 0) = 1 Then
                ComboChip.Items.Add(AllGroups(i))
                ChipIndex = ComboChip.Items.Count - 1

                G_TabToGroup(ChipIndex) = CType(i, Int16)
                ' Chip 16 (Z1) becomes the default whenever it is available. Otherwise the first
                ' available chip is used. For example, with chips 4 and 8 present the default is
                ' 4, at combo index 0.
                If chip = 16 Then
                    DefaultChipNum = 16
                    DefaultChipIndex = ChipIndex
                ElseIf DefaultChipNum < 0 Then
                    DefaultChipNum = chip
                    DefaultChipIndex = ChipIndex
                End If
                ' WriteCount, ChangeMode and the others act on G_Group and G_Chip, so these are
                ' pointed at each available chip in turn to load it with the control defaults.
                ' SaveSettings stores the same defaults, so switching to that chip later shows
                ' what the card holds. The pin combos are built for the chip first, so the pin
                ' index saved for it fits them when RestoreSettings puts it back.
                G_Group = i
                G_Chip = CType(4 * i, Int16)
                SetupComboPins()
                SaveSettings()          'Initialize the storage arrays from the controls
                WriteCount(0)
                WriteCount(1)
                WriteCount(2)
                ChangeMode(0, ComboMode0.SelectedIndex)
                ChangeMode(1, ComboMode1.SelectedIndex)
                ChangeMode(2, ComboMode2.SelectedIndex)
                ChangeClock(0, CType(ComboClock0.SelectedIndex, Int16))
                ChangeClock(1, CType(ComboClock1.SelectedIndex, Int16))
                ChangeClock(2, CType(ComboClock2.SelectedIndex, Int16))
                ChangeGate(0, CType(ComboGate0.SelectedIndex, Int16))
                ChangeGate(1, CType(ComboGate1.SelectedIndex, Int16))
                ChangeGate(2, CType(ComboGate2.SelectedIndex, Int16))
                ChangePins(0, CType(ComboPins0.SelectedIndex, Int16))
                ChangePins(1, CType(ComboPins1.SelectedIndex, Int16))
                ChangePins(2, CType(ComboPins2.SelectedIndex, Int16))
            End If



        Next i
        ' The clock and gate combos are hidden when the default chip does not read its clock back.
        ' The same hidden state then applies to every group.
        If hasCTC(G_SelectedCardHandle, DefaultChipNum) = False Then
            ComboClock0.Visible = False
            ComboClock1.Visible = False
            ComboClock2.Visible = False
            ComboGate0.Visible = False
            ComboGate1.Visible = False
            ComboGate2.Visible = False
        End If
        ' Setting the index raises ComboChip_SelectedIndexChanged. That may save the last loop
        ' group and switch to the default group through RestoreSettings. If the index does not
        ' change, no event fires.
        ComboChip.SelectedIndex = DefaultChipIndex
        G_Chip = DefaultChipNum
        ' G_Chip and G_Group are set directly because the event above fires only when the selected
        ' index changes. Example: DefaultChipNum 16 gives group 4.
        G_Group = Math.Round(DefaultChipNum / 4)

        SetupComboPins()
        FixComboClock()

        ' Polling starts only after every chip is loaded and G_Chip points at the chip on display.
        ComboChip.SelectedIndex = DefaultChipIndex
        InTimer = False
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads one counter of G_Chip and updates its three labels. The count is shown as four hex
    ''' digits, so 255 becomes 00FF. A failing read reports an error and leaves the old text. Status
    ''' bit 128 lights the OUT LED green, and bit 64 lights the null-count LED red.
    ''' </summary>
    Public Sub updateLabels(ByVal i As Int16, ByVal LabCount As System.Windows.Forms.Label, ByVal LabOut As System.Windows.Forms.Label, ByVal LabNull As System.Windows.Forms.Label)
        Dim count As Int32
        Dim imgOff As Int32 = 0     'image indexes in image_leds
        Dim imgRedON As Int32 = 1
        Dim imgGreenON As Int32 = 2
        Dim res As Int16
        Dim status As Int16

        res = DIO_TC.TCgetCount(G_SelectedCardHandle, G_Chip, i, count)

        If res <> 0 Then
            ReportError(res)
        Else
            LabCount.Text = count.ToString("X4")
        End If
        ' The status is applied even if the count read failed, so the LEDs keep updating.
        status = DIO_TC.TCgetStatus(G_SelectedCardHandle, G_Chip, i)
        If (status And 128) = 0 Then
            LabOut.ImageIndex = imgOff
        Else
            LabOut.ImageIndex = imgGreenON
        End If
        If (status And 64) = 0 Then
            LabNull.ImageIndex = imgOff
        Else
            LabNull.ImageIndex = imgRedON
        End If
    End Sub


    ''' <summary>
    ''' Refreshes all three counters of the chip on display. The flag stops a nested tick while an
    ''' error box is open, since the box keeps processing messages and the timer can fire again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If InTimer = False Then
            InTimer = True
            Call updateLabels(0, LabCount0, LabOut0, LabNull0)
            Call updateLabels(1, LabCount1, LabOut1, LabNull1)
            Call updateLabels(2, LabCount2, LabOut2, LabNull2)
            InTimer = False
        End If
    End Sub

    Private Sub BtnInstruct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnInstruct.Click
        Dim instStr As String
        ' Instruction text only. It describes the steps the controls above carry out.
        instStr = "1)" & Chr(9) & "Select the clock and gate sources as appropriate." & Environment.NewLine _
                  & Chr(9) & "(These have no effect on the PC214E, where the clock and" & Environment.NewLine _
                  & Chr(9) & "and gate sources are set by jumpers.)" + Environment.NewLine _
                  + Environment.NewLine _
                  + "2)" & Chr(9) & "Select the Counter Operation Mode." + Environment.NewLine _
                  + Chr(9) & "This turns the 'Null Count' LED on (red) and the" + Environment.NewLine _
                  + Chr(9) & "'OUT' LED on (green) off, depending on the mode." + Environment.NewLine _
                  + Environment.NewLine _
                  + "3)" & Chr(9) & "Type a 16-bit count value (HEX 0 to FFFF), in the Text Box." + Environment.NewLine _
                  + Environment.NewLine _
                  + "4)" & Chr(9) & "Click on 'Write Count' to load the Counter with the value" + Environment.NewLine _
                  + Chr(9) & "displayed in the Text Box. This turns the 'Null Count' LED on" + Environment.NewLine _
                  + Chr(9) & "(red) the new count takes effect (see 82C54 data sheet)." + Environment.NewLine _
                  + Environment.NewLine _
                  + "5)" & Chr(9) & "The gate and clock sources can be altered to affect operation" + Environment.NewLine _
                  + Chr(9) & "(except on PC214E)." + Environment.NewLine _
                  + Chr(9) & "A rising edge on the gate input acts as a trigger in all" + Environment.NewLine _
                  + Chr(9) & "operation modes (see 82C54 data sheet)." + Environment.NewLine _
                  + Environment.NewLine _
                  + "6)" & Chr(9) & "The 'OUT' LED indicates the status of the Counter Output" + Environment.NewLine _
                  + Chr(9) & "green means the output voltage is High." + Environment.NewLine _
                  + Environment.NewLine _
                  + "7)" & Chr(9) & "The value to the left of the LEDs is a latched value read" + Environment.NewLine _
                  + Chr(9) & "periodically from the Counter." + Environment.NewLine _
                  + Environment.NewLine _
                  + "Hint -" + Environment.NewLine _
                  + "After Card Selected Hover the mouse over 'Counter 0 Mode' for a brief description of the Mode Selected"


        MessageBox.Show(instStr, "Information",
        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Copies the current control state into the G_Save arrays under G_Group. It must run before
    ''' G_Group changes, or the outgoing group's values are lost.
    ''' </summary>
    Public Sub SaveSettings()

        G_SaveMode(G_Group, 0) = CType(ComboMode0.SelectedIndex, Int16)
        G_SaveMode(G_Group, 1) = CType(ComboMode1.SelectedIndex, Int16)
        G_SaveMode(G_Group, 2) = CType(ComboMode2.SelectedIndex, Int16)

        G_SaveClock(G_Group, 0) = CType(ComboClock0.SelectedIndex, Int16)
        G_SaveClock(G_Group, 1) = CType(ComboClock1.SelectedIndex, Int16)
        G_SaveClock(G_Group, 2) = CType(ComboClock2.SelectedIndex, Int16)

        G_SaveGate(G_Group, 0) = CType(ComboGate0.SelectedIndex, Int16)
        G_SaveGate(G_Group, 1) = CType(ComboGate1.SelectedIndex, Int16)
        G_SaveGate(G_Group, 2) = CType(ComboGate2.SelectedIndex, Int16)

        G_SavePins(G_Group, 0) = CType(ComboPins0.SelectedIndex, Int16)
        G_SavePins(G_Group, 1) = CType(ComboPins1.SelectedIndex, Int16)
        G_SavePins(G_Group, 2) = CType(ComboPins2.SelectedIndex, Int16)

        G_SaveCountStr(G_Group, 0) = Edit0.Text
        G_SaveCountStr(G_Group, 1) = Edit1.Text
        G_SaveCountStr(G_Group, 2) = Edit2.Text

    End Sub

    ''' <summary>
    ''' Puts the saved values for G_Group back into the controls. It writes nothing to the card,
    ''' because changing SelectedIndex in code does not raise the SelectionChangeCommitted handlers.
    ''' The card already holds these values from earlier writes. SetupComboPins must run first so
    ''' the saved pin index fits the rebuilt pin combos.
    ''' </summary>
    Public Sub RestoreSettings()

        ComboMode0.SelectedIndex = G_SaveMode(G_Group, 0)
        ComboMode1.SelectedIndex = G_SaveMode(G_Group, 1)
        ComboMode2.SelectedIndex = G_SaveMode(G_Group, 2)

        ComboClock0.SelectedIndex = G_SaveClock(G_Group, 0)
        ComboClock1.SelectedIndex = G_SaveClock(G_Group, 1)
        ComboClock2.SelectedIndex = G_SaveClock(G_Group, 2)

        ComboGate0.SelectedIndex = G_SaveGate(G_Group, 0)
        ComboGate1.SelectedIndex = G_SaveGate(G_Group, 1)
        ComboGate2.SelectedIndex = G_SaveGate(G_Group, 2)

        ComboPins0.SelectedIndex = G_SavePins(G_Group, 0)
        ComboPins1.SelectedIndex = G_SavePins(G_Group, 1)
        ComboPins2.SelectedIndex = G_SavePins(G_Group, 2)

        Edit0.Text = G_SaveCountStr(G_Group, 0)
        Edit1.Text = G_SaveCountStr(G_Group, 1)
        Edit2.Text = G_SaveCountStr(G_Group, 2)

    End Sub

    ''' <summary>
    ''' Switches the display to another chip. The order is save the old group, move G_Group and
    ''' G_Chip, rebuild the pin and clock combos for the new group, then restore its values.
    ''' </summary>
    Private Sub ComboChip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboChip.SelectedIndexChanged
        Dim combo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        Dim index As Integer = combo.SelectedIndex
        Dim newgroup As Short

        newgroup = G_TabToGroup(index)
        ' Reselecting the current group does nothing, so unsaved edits are not overwritten by
        ' RestoreSettings.
        If newgroup = G_Group Then
            Exit Sub
        End If
        SaveSettings()
        G_Group = newgroup
        G_Chip = CType(4 * G_Group, Int16)
        SetupComboPins()
        FixComboClock()
        RestoreSettings()
    End Sub

    ''' <summary>
    ''' Parses the counter's edit box as hex, shows the value in its count label, and writes it to
    ''' counter Index of G_Chip. An Index other than 0 to 2 writes nothing.
    ''' </summary>
    Public Sub WriteCount(ByVal Index As Int32)
        Dim Count As Int32
        Dim res As Int16
        Dim ValidCounter As Boolean = True
        Count = 0

        Select Case Index
            Case 0
                Count = CType(Val("&H" & Edit0.Text), Int32)
            Case 1
                Count = CType(Val("&H" & Edit1.Text), Int32)
            Case 2
                Count = CType(Val("&H" & Edit2.Text), Int32)
            Case Else
                'error withint the SW.. Coding bug
                ValidCounter = False
        End Select


        ' A value that Val returns as negative is shifted into 0 to 65535. For example, -1 becomes
        ' 65535, shown as FFFF.
        If Count < 0 Then
            Count = 65536 + Count
        End If

        'Calling Api to set the Count in Timer Counter, if the bounds are ok
        Select Case Index
            Case 0
                Me.LabCount0.Text = Hex(Count)
            Case 1
                LabCount1.Text = Hex(Count)
            Case 2
                LabCount2.Text = Hex(Count)
            Case Else
                'error withint the SW.. Coding bug
                ValidCounter = False
        End Select

        ' The library's result is reported only on failure. The label already shows the written
        ' value until the next timer read.
        If ValidCounter Then
            res = DIO_TC.TCsetCount(G_SelectedCardHandle, G_Chip, CType(Index, Int16), Count)
            If res <> 0 Then
                ReportError(res)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared handler for the three Write Count buttons. Each button's Tag holds its counter index
    ''' 0 to 2.
    ''' </summary>
    Private Sub BtnWC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnWC0.Click, BtnWC1.Click, BtnWC2.Click
        Dim Index As Int16
        Index = sender.tag
        WriteCount(Index)

    End Sub

    ''' <summary>
    ''' Sends the mode for one counter of G_Chip. ComboMode0's tooltip shows the help for the latest
    ''' mode sent to any counter. A mode outside 0 to 5 leaves the tooltip as it was and is still
    ''' sent.
    ''' </summary>
    Public Sub ChangeMode(ByVal Channel As Int16, ByVal Mode As Integer)
        Dim res As Int16
        Select Case Mode
            Case 0
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode0Help)
            Case 1
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode1Help)
            Case 2
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode2Help)
            Case 3
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode3Help)
            Case 4
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode4Help)
            Case 5
                Me.ToolTip1.SetToolTip(Me.ComboMode0, Me.G_Mode5Help)
        End Select

        res = DIO_TC.TCsetMode(G_SelectedCardHandle, G_Chip, Channel, CType(Mode, Int16))
        If res <> 0 Then
            ReportError(res)
        End If
    End Sub


    ''' <summary>
    ''' Runs only on a user's choice, not when code changes SelectedIndex. The combo's Tag gives the
    ''' counter, and the item index is the mode number.
    ''' </summary>
    Private Sub ComboMode_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboMode0.SelectionChangeCommitted, ComboMode1.SelectionChangeCommitted, ComboMode2.SelectionChangeCommitted
        Dim Channel As Int16
        Dim Mode As Int16
        Channel = sender.tag
        Mode = sender.SelectedIndex
        ChangeMode(Channel, Mode)

    End Sub

    ''' <summary>
    ''' The clock combo index is passed to the library as the clock source number.
    ''' </summary>
    Public Sub ChangeClock(ByVal Channel As Int16, ByVal ClockSource As Int16)
        Dim res As Int16
        res = DIO_TC.TCsetClock(G_SelectedCardHandle, G_Chip, Channel, ClockSource)
        If res <> 0 Then
            ReportError(res)
        End If

    End Sub
    ''' <summary>
    ''' The combo's Tag gives the counter, and its item index is the clock source.
    ''' </summary>
    Private Sub ComboClock_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboClock0.SelectionChangeCommitted, ComboClock1.SelectionChangeCommitted, ComboClock2.SelectionChangeCommitted
        Dim Channel As Int16
        Dim Clock As Int16
        Channel = sender.tag
        Clock = sender.SelectedIndex
        ChangeClock(Channel, Clock)
    End Sub

    ''' <summary>
    ''' The gate combo index is passed to the library as the gate source number. Index 2 is the
    ''' default set at load.
    ''' </summary>
    Public Sub ChangeGate(ByVal Channel As Int16, ByVal GateSource As Int16)
        Dim res As Int16
        res = DIO_TC.TCsetGate(G_SelectedCardHandle, G_Chip, Channel, GateSource)
        If res <> 0 Then
            ReportError(res)
        End If
    End Sub
    ''' <summary>
    ''' The combo's Tag gives the counter, and its item index is the gate source.
    ''' </summary>
    Private Sub Combogate_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboGate0.SelectionChangeCommitted, ComboGate1.SelectionChangeCommitted, ComboGate2.SelectionChangeCommitted
        Dim Channel As Int16
        Dim Gate As Int16
        Channel = sender.tag
        Gate = sender.SelectedIndex
        ChangeGate(Channel, Gate)
    End Sub

    ''' <summary>
    ''' Routes a counter's output to the chosen pin. For entries with two or more names, the
    ''' Chip1/Signal1 output is disabled first, and with three names Chip2/Signal2 is disabled too.
    ''' Then only the chosen route is enabled, so index 0 (OFF) leaves every route disabled.
    ''' Example: group 4, counter 1, index 2 disables both routes and enables Chip2/Signal2 with
    ''' trigger OUTENH_Z1_OUT0 + 1.
    ''' </summary>
    Private Sub ChangePins(ByVal Chan As Int16, ByVal PinSource As Int16)
        Dim Result As Int16 = 0
        Dim TrigChnl As Int16
        Dim i As Integer
        'write code to enable or disable the pin connection.
        'need two steps if an AND gate has to be disabled
        'first disable the AND on chip1, then disable it on chip2.

        i = G_OutputPinInfo(G_Group, Chan).NumPins

        If i > 0 Then
            If i > 1 Then
                Result = DIO_TC.DIOsetOutputConfig(G_SelectedCardHandle,
                        G_OutputPinInfo(G_Group, Chan).Chip1,
                        G_OutputPinInfo(G_Group, Chan).Signal1,
                        0, 0)
            End If
            If i > 2 Then
                Result = DIO_TC.DIOsetOutputConfig(G_SelectedCardHandle,
                        G_OutputPinInfo(G_Group, Chan).Chip2,
                        G_OutputPinInfo(G_Group, Chan).Signal2,
                        0, 0)
            End If
            ' The trigger value picks the output signal of this counter in group 4 or 5. Other
            ' groups use 0.
            If PinSource > 0 Then
                If G_Group = 4 Then
                    TrigChnl = CType(DIO_TC.OUTENH_Z1_OUT0 + Chan, Int16)
                ElseIf G_Group = 5 Then
                    TrigChnl = CType(DIO_TC.OUTENH_Z2_OUT0 + Chan, Int16)
                Else
                    TrigChnl = 0
                End If
                If PinSource = 1 Then
                    Result = DIO_TC.DIOsetOutputConfig(G_SelectedCardHandle,
                        G_OutputPinInfo(G_Group, Chan).Chip1,
                        G_OutputPinInfo(G_Group, Chan).Signal1,
                        0, TrigChnl)
                End If
                If PinSource = 2 Then
                    Result = DIO_TC.DIOsetOutputConfig(G_SelectedCardHandle,
                            G_OutputPinInfo(G_Group, Chan).Chip2,
                            G_OutputPinInfo(G_Group, Chan).Signal2,
                            0, TrigChnl)
                End If
            End If
        End If
        ' Only the result of the last library call made here is checked.
        If Result <> 0 Then
            ReportError(Result)
        End If

    End Sub

    Private Sub ComboPins_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboPins0.SelectionChangeCommitted, ComboPins1.SelectionChangeCommitted, ComboPins2.SelectionChangeCommitted
        'Changes the connection on the output pin.
        'The sender is one of the combo boxes on the Group
        'The tag is the channel number, and the selectedindex is 0, 1 or 2,
        '   according to the desired source.
        Dim combo As System.Windows.Forms.ComboBox = CType(sender, System.Windows.Forms.ComboBox)
        ' The Tag holds the counter number, which picks the row of G_OutputPinInfo for the current
        ' group.
        Dim Chan As Int16 = CType(combo.Tag, Int16)
        Dim Index As Int16 = CType(combo.SelectedIndex, Int16)

        ChangePins(Chan, Index)

    End Sub

    ''' <summary>
    ''' Digits, the letters a to f and A to F, and Backspace pass through. Any other key is marked
    ''' handled, so it never reaches the text.
    ''' </summary>
    Private Sub Edit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Edit0.KeyPress, Edit1.KeyPress, Edit2.KeyPress
        'Only allows hex characters to be entered into the Edit controls 
        Dim strInvalidChars As String

        strInvalidChars = e.KeyChar.ToString()
        If Char.IsDigit(e.KeyChar) Then
            Exit Sub
        Else
            If strInvalidChars.IndexOfAny("abcdefABCDEF") >= 0 Then
                Exit Sub
            Else
                If e.KeyChar = Chr(Keys.Back) Then
                    Exit Sub
                End If
                ' Setting Handled drops the keystroke. Pasted text is not filtered here; only the
                ' length limit below applies to it.
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps at most four hex digits, one 16-bit count. Cutting the text raises this event again,
    ''' and the second pass leaves the text alone.
    ''' </summary>
    Private Sub Edit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit0.TextChanged, Edit1.TextChanged, Edit2.TextChanged
        If sender.Text.Length > 4 Then
            sender.Text = sender.Text.Substring(0, 4)
        End If
    End Sub


    ''' <summary>
    ''' Wraps one board's details so they can be stored in the cards ArrayList and read back by
    ''' index.
    ''' </summary>
    Public Class cardDetails
        Public Details As DIO_TC.Board_Details_T
    End Class

End Class
