''' <summary>
''' Provides a form for driving a digital I/O board through the DIO_TC library. On load it finds
''' installed boards that match a list of supported models and fills the model combo box.
''' Registering the chosen board gives a handle and builds one tab per available PPI group, with
''' every bit group set to input. A 250 ms timer then shows the 24 input bits of the selected group
''' on LED labels, while radio buttons set each bit group's direction and checkboxes write output
''' bits. Per-tab direction and checkbox state is saved in TabPPIChip when tabs change, and PPIChip
''' is the chip offset that every hardware call uses.
''' </summary>
Public Class FormDIO
    ''' <summary>
    ''' Saved state for one tab: offset is the chip number passed to the library, inout holds one
    ''' entry per bit group (1 for input, 0 for output), and bit holds the 24 checkbox states.
    ''' </summary>
    Structure PPIVals_T
        Dim offset As Integer
        Dim inout As Integer()
        Dim bit As Boolean()
    End Structure
    Class cardDetails
        Public Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T
    End Class
    ''' <summary>
    ''' Holds one cardDetails per combo box item, in the same order, so the combo SelectedIndex also
    ''' indexes this list.
    ''' </summary>
    Private cards As ArrayList
    ''' <summary>
    ''' A value of -1 means no board is registered; a negative value returned by registration is an
    ''' error code.
    ''' </summary>
    Private G_CardHandle As Int16 = -1
    ''' <summary>
    ''' Only the count of entries is used; it sets how many chip groups are probed at registration.
    ''' </summary>
    Private AllGroups As ArrayList
    Private InTimer As Boolean
    Const MAXNUMPPI As Integer = 6
    ''' <summary>
    ''' Image indices in the LED labels' image list; a bit read as 0 shows LEDON.
    ''' </summary>
    Const LEDOFF As Integer = 1
    Const LEDON As Integer = 0

    Private PreviousTab, CurrentTab As Integer
    ''' <summary>
    ''' Offset of the chip on the selected tab; the timer, Switch_Click and SetInput all address
    ''' this chip.
    ''' </summary>
    Private PPIChip As Integer
    Private TabPPIChip(MAXNUMPPI) As PPIVals_T
    ''' <summary>
    ''' While True, SetInput changes only the checkbox enabling and sends no mode or data to the
    ''' board, so radio buttons can be set in code.
    ''' </summary>
    Private SwitchingPPI As Boolean

    Private CBIO(24) As CheckBox
    Private LED(24) As Label
    Private RBIn(4) As RadioButton
    Private RBOut(4) As RadioButton

    Public Sub SetBoardList(ByVal Cardtypes() As Int16)
        '----------------------------------------------------------------------
        ' Description:  This gets the cards that are supported under 158 DLL
        '               in their current configuration
        ' Entry:        Cardtypes(), array of supported card types
        ' Exit:         none
        '----------------------------------------------------------------------
        Dim index As Integer
        Dim board_details As Norrabex.DIO_TC.DIO_TC.Board_Details_T
        Dim retcode As Int16
        Dim numelements As Integer

        numelements = Cardtypes.Length

        comboModel.Items.Clear()
        Dim elemadded, cardno As Int16
        elemadded = 0
        board_details = New Norrabex.DIO_TC.DIO_TC.Board_Details_T
        ' Probes card numbers 0 to 255; a return code of 0 means a board exists at that number.
        For cardno = 0 To 255
            retcode = Norrabex.DIO_TC.DIO_TC.GetBoardDetailsEx(cardno, board_details)
            If retcode = 0 Then
                For index = 0 To numelements - 1
                    If Norrabex.DIO_TC.DIO_TC.BoardTypeMatchesModel(board_details.boardtype, Cardtypes(index)) = 1 Then
                        Dim card As New cardDetails
                        card.Details = board_details

                        cards.Add(card)
                        comboModel.Items.Add(board_details.cardDesc)
                        elemadded = elemadded + 1
                        ' Stops after the first matching type, so each board is added once and
                        ' cards stays parallel to the combo items.
                        Exit For
                    End If
                Next
            End If
        Next
        ' With no matches, registration is disabled and the combo box shows a red warning.
        If elemadded = 0 Then
            comboModel.ForeColor = Color.Red
            comboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
            btnRegister.Enabled = False
        Else
            btnRegister.Enabled = True
            comboModel.SelectedIndex = 0
        End If


    End Sub

    Public Sub ReportError(ByVal code As Int16)
        Dim message As String
        message = Norrabex.DIO_TC.DIO_TC.GetErrorMessage(code)
        MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)

    End Sub

    Private Sub FormDIO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cards = New ArrayList()
        Dim supportedCards(9) As Int16

        'Cards supported in 158 and more-----------------
        supportedCards(0) = Norrabex.DIO_TC.DIO_TC.PC212E
        supportedCards(1) = Norrabex.DIO_TC.DIO_TC.PC214E
        supportedCards(2) = Norrabex.DIO_TC.DIO_TC.PC215E
        supportedCards(3) = Norrabex.DIO_TC.DIO_TC.PC263
        supportedCards(4) = Norrabex.DIO_TC.DIO_TC.PC272E
        supportedCards(5) = Norrabex.DIO_TC.DIO_TC.PC30AT
        supportedCards(6) = Norrabex.DIO_TC.DIO_TC.PC36AT
        supportedCards(7) = Norrabex.DIO_TC.DIO_TC.PCI230
        supportedCards(8) = Norrabex.DIO_TC.DIO_TC.PCIE236alt
        supportedCards(9) = Norrabex.DIO_TC.DIO_TC.PCIE296

        SetBoardList(supportedCards)

        AllGroups = New ArrayList()
        AllGroups.Add("PPIX1")
        AllGroups.Add("PPIX2")
        AllGroups.Add("PPIY1")
        AllGroups.Add("PPIY2")
        AllGroups.Add("PPIZ1")
        AllGroups.Add("PPIZ2")

        ' Only slots 0 to MAXNUMPPI-1 are set up; each gets 4 used direction entries and 24 used
        ' bit entries.
        For cnt = 0 To MAXNUMPPI - 1
            TabPPIChip(cnt) = New PPIVals_T
            TabPPIChip(cnt).inout = New Integer(4) {}
            TabPPIChip(cnt).bit = New Boolean(24) {}
        Next

        LED(0) = labLED00
        LED(1) = labLED01
        LED(2) = labLED02
        LED(3) = labLED03
        LED(4) = labLED04
        LED(5) = labLED05
        LED(6) = labLED06
        LED(7) = labLED07
        LED(8) = labLED08
        LED(9) = labLED09
        LED(10) = labLED10
        LED(11) = labLED11
        LED(12) = labLED12
        LED(13) = labLED13
        LED(14) = labLED14
        LED(15) = labLED15
        LED(16) = labLED16
        LED(17) = labLED17
        LED(18) = labLED18
        LED(19) = labLED19
        LED(20) = labLED20
        LED(21) = labLED21
        LED(22) = labLED22
        LED(23) = labLED23

        CBIO(0) = CB00
        CBIO(1) = CB01
        CBIO(2) = CB02
        CBIO(3) = CB03
        CBIO(4) = CB04
        CBIO(5) = CB05
        CBIO(6) = CB06
        CBIO(7) = CB07
        CBIO(8) = CB08
        CBIO(9) = CB09
        CBIO(10) = CB10
        CBIO(11) = CB11
        CBIO(12) = CB12
        CBIO(13) = CB13
        CBIO(14) = CB14
        CBIO(15) = CB15
        CBIO(16) = CB16
        CBIO(17) = CB17
        CBIO(18) = CB18
        CBIO(19) = CB19
        CBIO(20) = CB20
        CBIO(21) = CB21
        CBIO(22) = CB22
        CBIO(23) = CB23

        RBIn(0) = OptIn0
        RBIn(1) = OptIn1
        RBIn(2) = OptIn2
        RBIn(3) = OptIn3

        RBOut(0) = OptOut0
        RBOut(1) = OptOut1
        RBOut(2) = OptOut2
        RBOut(3) = OptOut3

        ' Tabs are added back only for groups that the registered board provides.
        SSTabPPISelect.TabPages.Clear()

        G_CardHandle = -1
        InTimer = False
    End Sub

    Private Sub FormDIO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the board only when registration succeeded.
        If (G_CardHandle >= 0) Then
            Norrabex.DIO_TC.DIO_TC.FreeBoard(G_CardHandle)
        End If
    End Sub

    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        Me.Close()
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' The selected index maps straight into cards because SetBoardList added both lists in the
        ' same order.
        If (comboModel.SelectedIndex < cards.Count) Then
            Dim card As cardDetails = CType(cards.Item(comboModel.SelectedIndex), cardDetails)
            G_CardHandle = Norrabex.DIO_TC.DIO_TC.registerBoardEx(card.Details.cardNo)
            If (G_CardHandle < 0) Then
                ReportError(G_CardHandle)
            Else
                comboModel.Enabled = False
                btnRegister.Enabled = False
                FillControlsWithResources(card.Details)
                Panel1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Probes each of the 6 groups at chip offset grp * 4 (group 2 is offset 8). An available group
    ''' is set to channel width 1, gets the next slot in TabPPIChip and the next tab page, so tab
    ''' index and slot index stay equal. All 4 bit groups are set to input, matching the OptIn
    ''' buttons checked at the start.
    ''' </summary>
    Private Sub FillControlsWithResources(ByRef details As Norrabex.DIO_TC.DIO_TC.Board_Details_T)
        Dim grp As Int16
        Dim bitgroup As Int16
        Dim PPINo As Integer = 0

        ' Keeps the radio button events from sending modes while the controls are reset.
        SwitchingPPI = True

        OptIn0.Checked = True
        OptIn1.Checked = True
        OptIn2.Checked = True
        OptIn3.Checked = True

        SSTabPPISelect.TabPages.Clear()

        For grp = 0 To CType(AllGroups.Count - 1, Int16)
            PPIChip = grp * 4
            If (1 = Norrabex.DIO_TC.DIO_TC.DIOisAvailable(G_CardHandle, CType(PPIChip, Int16))) Then
                Norrabex.DIO_TC.DIO_TC.DIOsetChanWidth(G_CardHandle, CType(PPIChip, Int16), 1)

                TabPPIChip(PPINo).offset = PPIChip

                Select Case grp
                    Case 0
                        SSTabPPISelect.TabPages.Add(TabPageX1)
                    Case 1
                        SSTabPPISelect.TabPages.Add(TabPageX2)
                    Case 2
                        SSTabPPISelect.TabPages.Add(TabPageY1)
                    Case 3
                        SSTabPPISelect.TabPages.Add(TabPageY2)
                    Case 4
                        SSTabPPISelect.TabPages.Add(TabPageZ1)
                    Case 5
                        SSTabPPISelect.TabPages.Add(TabPageZ2)
                End Select

                For bitgroup = 0 To 3
                    Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, CType(PPIChip, Int16), bitgroup, 1)
                    TabPPIChip(PPINo).inout(bitgroup) = 1
                Next

                For bitgroup = 0 To 23
                    TabPPIChip(PPINo).bit(bitgroup) = False
                Next

                PPINo = PPINo + 1
            End If
        Next

        ' On this model the first two bit groups of the first chip are forced to output and the
        ' direction buttons for them are locked, while the GroupBox3 and GroupBox4 controls are
        ' hidden.
        If (details.model = Norrabex.DIO_TC.DIO_TC.PC263) Then
            GroupBox3.Visible = False
            GroupBox4.Visible = False

            OptOut0.Checked = True
            OptOut0.Enabled = False
            OptIn0.Enabled = False
            Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, CType(TabPPIChip(0).offset, Int16), 0, 0)

            OptOut1.Checked = True
            OptOut1.Enabled = False
            OptIn1.Enabled = False
            Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, CType(TabPPIChip(0).offset, Int16), 1, 0)
        End If
        SwitchingPPI = False

        ' If no group was found, the board is freed and the handle reset, so the form acts as if
        ' nothing were registered.
        If (PPINo > 0) Then
            SSTabPPISelect.SelectedIndex = 0

            PPIChip = TabPPIChip(0).offset
            Timer250ms.Enabled = True
            Timer250ms.Interval = 250
            Timer250ms.Start()
            SSTabPPISelect.Visible = True
            Panel1.Enabled = True
        Else
            Norrabex.DIO_TC.DIO_TC.FreeBoard(G_CardHandle)
            G_CardHandle = -1
        End If

    End Sub

    ''' <summary>
    ''' Reads all 24 bits of the current chip each tick and turns a 0 reading on and any other value
    ''' off. InTimer skips a tick that starts while an earlier one is still running. With no board,
    ''' every LED shows off.
    ''' </summary>
    Private Sub Timer250ms_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer250ms.Tick
        Dim IOState As Integer
        Dim bit As Int16

        If (Not InTimer) Then
            InTimer = True

            If (G_CardHandle >= 0) Then
                For bit = 0 To 23
                    Dim status As Int16
                    status = Norrabex.DIO_TC.DIO_TC.DIOgetData(G_CardHandle, CType(PPIChip, Int16), bit, IOState)
                    If (IOState = 0) Then
                        LED(bit).ImageIndex = LEDON
                    Else
                        LED(bit).ImageIndex = LEDOFF
                    End If
                Next
            Else
                For bit = 0 To 23
                    LED(bit).ImageIndex = LEDOFF
                Next
            End If
            InTimer = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the radio and checkbox state of the tab being left into its slot, then loads the new
    ''' tab's slot into the controls. PPIChip is updated before the checkboxes are reloaded, so each
    ''' checkbox that changes value writes its bit to the newly selected chip through
    ''' CB_CheckedChanged.
    ''' </summary>
    Private Sub SSTabPPISelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSTabPPISelect.SelectedIndexChanged
        Dim PPINum As Integer
        Dim index As Integer

        For index = 0 To 3
            If (RBIn(index).Checked) Then
                TabPPIChip(PreviousTab).inout(index) = 1
            Else
                TabPPIChip(PreviousTab).inout(index) = 0
            End If
        Next

        For index = 0 To 23
            TabPPIChip(PreviousTab).bit(index) = CBIO(index).Checked
        Next

        PPINum = SSTabPPISelect.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, for example after the tab pages are
        ' cleared; then only the save step runs.
        If (PPINum >= 0) Then

            PPIChip = TabPPIChip(PPINum).offset

            SwitchingPPI = True

            For index = 0 To 3
                If (TabPPIChip(PPINum).inout(index) = 1) Then
                    RBIn(index).Checked = True
                Else
                    RBOut(index).Checked = True
                End If
            Next

            For index = 0 To 23
                CBIO(index).Checked = TabPPIChip(PPINum).bit(index)
            Next

            PreviousTab = SSTabPPISelect.SelectedIndex
            CurrentTab = PPINum

        End If
        SwitchingPPI = False
    End Sub

    ''' <summary>
    ''' Writes 1 for a checked state and 0 otherwise to one bit of the current chip.
    ''' </summary>
    Private Sub Switch_Click(ByVal Channel As Int16, ByVal State As Boolean)
        If (State) Then
            Norrabex.DIO_TC.DIO_TC.DIOsetData(G_CardHandle, CType(PPIChip, Int16), Channel, 1)
        Else
            Norrabex.DIO_TC.DIO_TC.DIOsetData(G_CardHandle, CType(PPIChip, Int16), Channel, 0)
        End If

    End Sub

    ''' <summary>
    ''' Sets the direction of one bit group on the current chip, then rewrites all 24 checkbox
    ''' states so output bits hold the values shown. The checkbox enabling is updated even while
    ''' SwitchingPPI is set, so the controls match the restored direction.
    ''' </summary>
    Private Sub SetInput(ByVal bitGroup As Int16, ByVal SetAsInput As Boolean)
        Dim fromBit As Integer
        Dim toBit As Integer
        Dim bit As Integer

        If Not SwitchingPPI Then


            If (SetAsInput) Then
                Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, CType(PPIChip, Int16), bitGroup, 1)
            Else
                Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, CType(PPIChip, Int16), bitGroup, 0)
            End If

            For bit = 0 To 23
                Switch_Click(CType(bit, Int16), CBIO(bit).Checked)
            Next
        End If

        ' Groups 0 and 1 span 8 bits each (group 1 is bits 8 to 15). Groups 2 and 3 span 4 bits:
        ' group 2 gives (2+2)*4 = 16, so bits 16 to 19, and group 3 gives bits 20 to 23.
        If (bitGroup < 2) Then
            ' if bit group is less than 2 then they are part of propert 8 bits
            fromBit = bitGroup * 8
            toBit = fromBit + 8 - 1
        Else
            fromBit = (2 + bitGroup) * 4
            toBit = fromBit + 4 - 1
        End If

        ' Checkboxes are enabled only for output bits, since input bits are shown by the LEDs.
        For bit = fromBit To toBit
            CBIO(bit).Enabled = Not (SetAsInput)
        Next


    End Sub

    Private Sub OptIn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptIn0.CheckedChanged, OptIn1.CheckedChanged, OptIn2.CheckedChanged, OptIn3.CheckedChanged
        Dim SetAsInput As Boolean
        Dim RB As RadioButton
        Dim bitGroupStr As String
        Dim bitGroup As Int16

        ' The Tag of each radio button holds its bit group number as text.
        RB = CType(sender, RadioButton)
        bitGroupStr = RB.Tag.ToString()

        bitGroup = Convert.ToInt16(bitGroupStr)
        SetAsInput = RB.Checked

        ' A radio button change fires on both buttons of a pair; only the one becoming checked
        ' acts, and only after a board is registered.
        If (G_CardHandle >= 0 And SetAsInput = True) Then
            SetInput(bitGroup, True)
        End If

    End Sub

    Private Sub OptOut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOut0.CheckedChanged, OptOut1.CheckedChanged, OptOut2.CheckedChanged, OptOut3.CheckedChanged
        Dim RB As RadioButton
        Dim bitGroupStr As String
        Dim bitGroup As Int16

        RB = CType(sender, RadioButton)
        bitGroupStr = RB.Tag.ToString()

        bitGroup = Convert.ToInt16(bitGroupStr)
        ' Acts only when this button becomes checked and a board is registered, mirroring
        ' OptIn_CheckedChanged.
        If (G_CardHandle >= 0 And RB.Checked = True) Then
            SetInput(bitGroup, False)
        End If


    End Sub

    Private Sub CB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB00.CheckedChanged, CB01.CheckedChanged, CB02.CheckedChanged, CB03.CheckedChanged, CB04.CheckedChanged, CB05.CheckedChanged, CB06.CheckedChanged, CB07.CheckedChanged, CB08.CheckedChanged, CB09.CheckedChanged, CB10.CheckedChanged, CB11.CheckedChanged, CB12.CheckedChanged, CB13.CheckedChanged, CB14.CheckedChanged, CB15.CheckedChanged, CB16.CheckedChanged, CB17.CheckedChanged, CB18.CheckedChanged, CB19.CheckedChanged, CB20.CheckedChanged, CB21.CheckedChanged, CB22.CheckedChanged, CB23.CheckedChanged
        Dim cb As CheckBox
        Dim bitStr As String
        Dim bit As Int16
        Dim cbState As Boolean

        cb = CType(sender, CheckBox)
        ' The Tag of each checkbox holds its bit number (0 to 23) as text.
        bitStr = cb.Tag.ToString()

        bit = Convert.ToInt16(bitStr)
        cbState = cb.Checked

        ' Runs for changes made in code as well as for clicks, so restored tab state is also
        ' written to the board.
        Switch_Click(bit, cbState)
    End Sub
End Class
