' Drives a digital IO board from counter/timer interrupts. One counter repeatedly writes a
' 16-entry bit pattern to the PPI chip. The pattern is read back either by a second counter
' interrupt or by Timer1 and shown on 16 LED labels. The user picks a detected board and registers
' it in one of two modes: in callback mode the DLL calls TCProcessWriteTimerEvent and
' TCProcessReadTimerEvent, and in non-callback mode IRQServiceThread objects service the
' interrupts. Go and Stop then enable and disable interrupts. ConfigureIRQResources chooses chips
' per model and sets G_PpiChip and G_UseTimer, which together decide the read path.
Imports System.Runtime.InteropServices
Public Class FormDIOIRQ

    ''' <summary>
    ''' Wraps one detected board's details so it can be held in the cards ArrayList, in the same
    ''' order as the ComboModel entries.
    ''' </summary>
    Public Class cardDetails
        Public Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T

    End Class

    ''' <summary>
    ''' Frequency in Hz given to the write counter, so the output pattern advances at this rate.
    ''' </summary>
    Private Const C_SAMPLERATE As Integer = 25
    Private Const WriteLen As Integer = 16
    ''' <summary>
    ''' Entries are added in step with ComboModel.Items, so a combo SelectedIndex also indexes this
    ''' list.
    ''' </summary>
    Private cards As ArrayList
    ''' <summary>
    ''' Handle fields use -1 to mean "nothing allocated"; ReleaseCardandResources and TimerRead_Tick
    ''' test for values of 0 or more.
    ''' </summary>
    Private G_CardHandle As Int16 = -1
    Private G_hTCINTWrite As Int16 = -1
    Private G_hTCINTRead As Int16 = -1
    Private G_PpiChip As Int16
    ''' <summary>
    ''' True when the board reads back through Timer1 polling instead of a second counter interrupt;
    ''' set through the ByRef argument of ConfigureIRQResources.
    ''' </summary>
    Private G_UseTimer As Boolean = False
    Private G_UseThread As Boolean = False
    ''' <summary>
    ''' Stops a Timer1 tick from starting a second read while one is still running.
    ''' </summary>
    Private InTimerEvent As Boolean
    ''' <summary>
    ''' Selects which 16-entry pattern is written: walking single bit when True, converging pair of
    ''' bits when False.
    ''' </summary>
    Private G_Straight As Boolean = True
    Private Leds(16) As System.Windows.Forms.Label
    ''' <summary>
    ''' The delegates are kept in fields so they stay reachable for as long as the form exists,
    ''' while the DLL holds their addresses for interrupt callbacks.
    ''' </summary>
    Private cbProcRead As New Norrabex.DIO_TC.DIO_TC.TTCCALLBACK(AddressOf TCProcessReadTimerEvent)
    Private cbProcWrite As New Norrabex.DIO_TC.DIO_TC.TTCBCALLBACK(AddressOf TCProcessWriteTimerEvent)
    ''' <summary>
    ''' Only created in non-callback mode; the read thread stays Nothing when Timer1 does the
    ''' reading.
    ''' </summary>
    Private G_WriteThread As IRQServiceThread = Nothing
    Private G_ReadThread As IRQServiceThread = Nothing

    Public Sub New()
        InitializeComponent()
        ' ButtonGo has no Handles clause, so its handler is attached here.
        AddHandler ButtonGo.Click, AddressOf ButtonGo_Click
    End Sub

    ''' <summary>
    ''' sets up the list of boards only adding the ones from the card type list that are
    ''' actually available.
    ''' </summary>
    ''' <param name="Cardtypes"></param>
    ''' <remarks></remarks>
    Public Sub SetBoardList(Cardtypes() As Int16)
        Dim cardtypelength As Integer
        Dim index As Int16
        Dim boardDetails As Norrabex.DIO_TC.DIO_TC.Board_Details_T
        Dim count As Int16
        Dim card As cardDetails
        Dim i As Integer
        Dim result As Int16

        cardtypelength = Cardtypes.Length
        ComboModel.Items.Clear()

        count = 0

        index = 0
        boardDetails = New Norrabex.DIO_TC.DIO_TC.Board_Details_T
        ' Probes every board index from 0 to 255; GetBoardDetailsEx returning 0 means a board is
        ' present at that index.
        For index = 0 To 255 Step 1
            result = Norrabex.DIO_TC.DIO_TC.GetBoardDetailsEx(index, boardDetails)
            If result = 0 Then
                i = 0
                ' A board is kept if its type matches any requested model; Exit For stops it being
                ' added twice when several models match.
                For i = 0 To cardtypelength - 1 Step 1
                    If Norrabex.DIO_TC.DIO_TC.BoardTypeMatchesModel(boardDetails.boardtype, Cardtypes(i)) = 1 Then
                        card = New cardDetails
                        card.Details = boardDetails
                        cards.Add(card)
                        ComboModel.Items.Add(boardDetails.cardDesc)
                        count = count + 1
                        Exit For
                    End If
                Next
            End If
        Next
        ' With no matching boards both register buttons are disabled, so no handle can be
        ' requested.
        If count = 0 Then
            ComboModel.ForeColor = Color.Red
            ComboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
            buttonRegisterCallBack.Enabled = False
            buttonRegisterNonCallback.Enabled = False
            Return
        Else
            buttonRegisterCallBack.Enabled = True
            buttonRegisterNonCallback.Enabled = True
            ' Selecting the first entry guarantees a valid index for the register buttons.
            ComboModel.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' reports an error given the return code
    ''' </summary>
    ''' <param name="code"></param>
    ''' <remarks></remarks>
    Public Sub ReportError(code As Int16)
        Dim message As String
        ' The DLL turns a negative return code into readable text.
        message = Norrabex.DIO_TC.DIO_TC.GetErrorMessage(code)
        MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' form startup. initialise the global variables
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FormDIOIRQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Seven entries, indices 0 to 6, one per model the demo supports.
        Dim supportedCards(6) As Short

        ' Must exist before SetBoardList, which adds to it.
        cards = New ArrayList()


        supportedCards(0) = Norrabex.DIO_TC.DIO_TC.PC212E
        supportedCards(1) = Norrabex.DIO_TC.DIO_TC.PC214E
        supportedCards(2) = Norrabex.DIO_TC.DIO_TC.PC215E
        supportedCards(3) = Norrabex.DIO_TC.DIO_TC.PC30AT
        supportedCards(4) = Norrabex.DIO_TC.DIO_TC.PCI230
        supportedCards(5) = Norrabex.DIO_TC.DIO_TC.PCIE236alt
        supportedCards(6) = Norrabex.DIO_TC.DIO_TC.PCIE296

        SetBoardList(supportedCards)

        G_CardHandle = -1
        G_hTCINTRead = -1
        G_hTCINTWrite = -1

        ' Maps LED bit n to label n, which ProcessReadData relies on when it walks the bits.
        Leds(0) = LED0
        Leds(1) = LED1
        Leds(2) = LED2
        Leds(3) = LED3
        Leds(4) = LED4
        Leds(5) = LED5
        Leds(6) = LED6
        Leds(7) = LED7
        Leds(8) = LED8
        Leds(9) = LED9
        Leds(10) = LED10
        Leds(11) = LED11
        Leds(12) = LED12
        Leds(13) = LED13
        Leds(14) = LED14
        Leds(15) = LED15

        Timer1.Enabled = False
        InTimerEvent = False


    End Sub

    ''' <summary>
    ''' if it exists and has not yet been released then free the board and assocaited IRQ software
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReleaseCardandResources()
        ' Stops polling first so no tick reads from a handle that is being freed.
        Timer1.Enabled = False

        ' Interrupts are disabled before the user interrupts are released and before the board is
        ' freed. Each handle is reset to -1, so a second call, for example on Free Card and then
        ' form close, does nothing.
        If (G_CardHandle >= 0) Then
            Norrabex.DIO_TC.DIO_TC.disableInterrupts(G_CardHandle)
            If (G_hTCINTRead >= 0) Then
                Norrabex.DIO_TC.DIO_TC.TCfreeUserInterrupt(G_CardHandle, G_hTCINTRead)
                G_hTCINTRead = -1
            End If
            If (G_hTCINTWrite >= 0) Then
                Norrabex.DIO_TC.DIO_TC.TCfreeUserInterrupt(G_CardHandle, G_hTCINTWrite)
                G_hTCINTWrite = -1
            End If
            Norrabex.DIO_TC.DIO_TC.FreeBoard(G_CardHandle)
            G_CardHandle = -1
            ' Only the references are dropped here; no thread method is called.
            G_WriteThread = Nothing
            G_ReadThread = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the form to the state where another board can be chosen and registered.
    ''' </summary>
    Private Sub buttonFreeCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonFreeCard.Click
        ReleaseCardandResources()
        ButtonGo.Enabled = False
        ButtonStop.Enabled = False
        ComboModel.Enabled = True
        buttonRegisterCallBack.Enabled = True
        buttonRegisterNonCallback.Enabled = True
        'zero the LED display
        ProcessReadData(0)
    End Sub

    Private Sub FormDIOIRQ_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ReleaseCardandResources()
        cards.Clear()
    End Sub

    Private Sub BtnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQuit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' sets up the digital IO and counter timer chips for the selected card
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ConfigureIRQResources(ByVal Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T, ByRef PpiChip As Int16, ByRef TcWriteChip As Int16, ByRef TcReadChip As Int16, ByRef UseTimer As Boolean) As Boolean

        ' clkhz drives the write counter and outhz drives either the read counter or Timer1.
        Dim clkhz, outhz, channel As Int16
        Dim BWChannel As Int16
        Dim ret As Boolean

        Dim errorstr As String
        Dim thiscard As Int16
        ' Stays -1 for models that read through Timer1, since they set no read chip.
        TcReadChip = -1
        BWChannel = -1
        ' Chip choice depends on the model. The four models in the first case get a second counter
        ' (Z2 channel 1) for interrupt-driven reads, while PC214E, PC30AT and PCI230 poll with
        ' Timer1.
        thiscard = Details.model
        Select Case thiscard
            Case Norrabex.DIO_TC.DIO_TC.PC212E, Norrabex.DIO_TC.DIO_TC.PC215E, Norrabex.DIO_TC.DIO_TC.PCIE236, Norrabex.DIO_TC.DIO_TC.PCIE296
                PpiChip = Norrabex.DIO_TC.DIO_TC.X1
                TcWriteChip = Norrabex.DIO_TC.DIO_TC.Z1
                channel = 1
                TcReadChip = Norrabex.DIO_TC.DIO_TC.Z2
                BWChannel = 1
                UseTimer = False
            Case Norrabex.DIO_TC.DIO_TC.PC214E
                PpiChip = Norrabex.DIO_TC.DIO_TC.X1
                TcWriteChip = Norrabex.DIO_TC.DIO_TC.Z1
                channel = 1
                UseTimer = True
            Case Norrabex.DIO_TC.DIO_TC.PC30AT
                ' PC30AT needs jumper settings for its interrupt to work, so they are shown to the
                ' user.
                CardLabel.Text = "PC30AT" + Environment.NewLine + "(J11/J12 at A, J16=OUT0, J21/J22 at IRQ)"
                CardLabel.Visible = True
                PpiChip = Norrabex.DIO_TC.DIO_TC.Y1
                TcWriteChip = Norrabex.DIO_TC.DIO_TC.X2
                channel = 0
                UseTimer = True
                    
            Case Norrabex.DIO_TC.DIO_TC.PCI230
                PpiChip = Norrabex.DIO_TC.DIO_TC.X1
                TcWriteChip = Norrabex.DIO_TC.DIO_TC.Z2
                channel = 1

                UseTimer = True

            Case Else
                ' An unsupported model releases the board and sets the handle to -1, which sends
                ' execution into the error branch below.
                Norrabex.DIO_TC.DIO_TC.FreeBoard(G_CardHandle)
                G_CardHandle = -1
                PpiChip = -1
                TcWriteChip = -1
                channel = -1
                UseTimer = False
        End Select
        ' Callers only reach here with a registered handle, so this fails only through the Case
        ' Else branch.
        If (G_CardHandle < 0) Then
            errorstr = "Suitable Norrabex Digital IO card not found " + "DIO_TC DLL Error " +
                Norrabex.DIO_TC.DIO_TC.GetErrorMessage(G_CardHandle)
            MessageBox.Show(errorstr, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
            ret = False
            Return ret
        End If
        'SetDIO_Direction
        Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, G_PpiChip, 0, 0)
        Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, G_PpiChip, 1, 0)
        Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, G_PpiChip, 2, 0)
        Norrabex.DIO_TC.DIO_TC.DIOsetMode(G_CardHandle, G_PpiChip, 3, 0)

        ' All four groups are set to mode 0, then the chip is treated as one 24-bit channel and
        ' its outputs are cleared to 0.
        Norrabex.DIO_TC.DIO_TC.DIOsetChanWidth(G_CardHandle, G_PpiChip, 24)
        Norrabex.DIO_TC.DIO_TC.DIOsetData(G_CardHandle, G_PpiChip, 0, 0)

        clkhz = C_SAMPLERATE
        outhz = 50
        Norrabex.DIO_TC.DIO_TC.TCgenerateFreq(G_CardHandle, TcWriteChip, channel, clkhz)
        ' G_UseTimer was just set through the ByRef UseTimer argument. Example: outhz 50 gives
        ' Timer1.Interval = 1000 / 50 = 20 ms, otherwise the read counter is clocked at 50 Hz.
        If (G_UseTimer = True) Then
            Timer1.Interval = Convert.ToInt32(1000 / outhz)
        Else
            Norrabex.DIO_TC.DIO_TC.TCgenerateFreq(G_CardHandle, TcReadChip, BWChannel, outhz)
        End If

        ret = True
        Return ret

    End Function

    ''' <summary>
    ''' Interrupts are enabled only after a register button has set everything up, and that is the
    ''' only time this button is enabled.
    ''' </summary>
    Private Sub ButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ButtonGo.Enabled = False
        ButtonStop.Enabled = True
        Norrabex.DIO_TC.DIO_TC.enableInterrupts(G_CardHandle)
        ' Polling mode needs Timer1 running alongside the write interrupt.
        If (G_UseTimer = True) Then
            Timer1.Enabled = True
        End If
        ' The service threads start on the first Go; a later Go finds them still waiting.
        If (G_UseThread = True) Then
            G_WriteThread.Start()
            If Not (G_ReadThread Is Nothing) Then
                G_ReadThread.Start()
            End If
        End If
    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        ButtonGo.Enabled = True
        ButtonStop.Enabled = False
        ' Only the timer and interrupts are stopped; the service threads are left as they are.
        Timer1.Enabled = False
        Norrabex.DIO_TC.DIO_TC.disableInterrupts(G_CardHandle)
    End Sub

    Private Sub RadioButtonStraight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonStraight.CheckedChanged
        ' In callback mode the write callback reads G_Straight on each call; in thread mode the
        ' write thread is told directly.
        G_Straight = RadioButtonStraight.Checked
        If (G_UseThread = True) Then
            If Not (G_WriteThread Is Nothing) Then
                G_WriteThread.ChangeDirection(G_Straight)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the LEDs from the low 16 bits, lowest bit to LED0. Example: 5 (binary 101) turns on
    ''' LED0 and LED2 and turns the rest off. The method is reached from the DLL read callback as
    ''' well as from Timer1, so each update goes through SetControlPropertyThreadSafe.
    ''' </summary>
    Private Sub ProcessReadData(ByVal data1 As UInteger)
        Dim index As Int16
        Dim state As Int16
        Dim threadsafe As New SetControlPropertyThreadSafeClass


        For index = 0 To 15 Step 1
            If ((data1 And 1) = 1) Then
                state = 1
            Else
                state = 0
            End If

            ' ImageIndex 1 shows the lit image and 0 the unlit one.
            threadsafe.SetControlPropertyThreadSafe(Leds(index), "ImageIndex", state)

            ' Integer division shifts the next bit into position 0.
            data1 = data1 \ 2

        Next

        threadsafe = Nothing
    End Sub


    Private Sub TimerRead_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim DataRead As Integer
        If (InTimerEvent = False) Then

            InTimerEvent = True

            'check that card handle is valid and that the second IRQ has actually been set up
            If (G_CardHandle >= 0) And (G_hTCINTWrite >= 0) And (G_UseTimer = True) Then
                'Processing required to read data
                Norrabex.DIO_TC.DIO_TC.DIOgetData(G_CardHandle, G_PpiChip, 0, DataRead)
                ' Group 0 of the PPI chip holds the bits being read back.
                ProcessReadData(DataRead)
            End If
            InTimerEvent = False
        End If

    End Sub


    Private Sub buttonRegisterCallBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRegisterCallBack.Click
        Dim Details As cardDetails

        ' Guards against an index past the end of the detected list.
        If (ComboModel.SelectedIndex >= cards.Count) Then
            Return
        End If

        Details = cards(ComboModel.SelectedIndex)
        ' The handle stays registered even if interrupt setup fails below; Free Card or form close
        ' releases it.
        G_CardHandle = Norrabex.DIO_TC.DIO_TC.registerBoardEx(Details.Details.cardNo)
        If (G_CardHandle < 0) Then
            ReportError(G_CardHandle)
            Return
        End If
        ' The controls are locked so a second board cannot be registered over the current handle.
        ComboModel.Enabled = False
        buttonRegisterCallBack.Enabled = False
        buttonRegisterNonCallback.Enabled = False

        If (InitialiseInterruptsCallBack(Details.Details) = True) Then
            ButtonGo.Enabled = True
        End If
        Return


    End Sub

    ''' <summary>
    ''' Callback mode: the write interrupt uses a 16-entry buffer refilled by
    ''' TCProcessWriteTimerEvent. Polling models stop there, and the others add a read interrupt
    ''' whose callback passes each reading to ProcessReadData. The card handle is passed to the DLL
    ''' as the callback's wParam.
    ''' </summary>
    Private Function InitialiseInterruptsCallBack(ByVal Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T) As Boolean

        Dim message As String
        Dim ret As Boolean
        Dim TCWritechip, TCReadchip As Int16

        ret = False

        If (ConfigureIRQResources(Details, G_PpiChip, TCWritechip, TCReadchip, G_UseTimer) = True) Then

            G_hTCINTRead = -1

            G_hTCINTWrite = -1

            ' G_UseThread False keeps ButtonGo and the direction radio button from touching
            ' threads.
            G_UseThread = False
            'First allocate an IRQ for the write to DIO to achieve bus bandwidth counter 

            G_hTCINTWrite = Norrabex.DIO_TC.DIO_TC.TCsetBufferUserInterrupt(G_CardHandle, cbProcWrite,
                                                                            New IntPtr(CInt(G_CardHandle)), TCWritechip, 16,
                                                                            0, Norrabex.DIO_TC.DIO_TC.ISR_WRITE_PPIABC, G_PpiChip,
                                                                            0, 0, 0)
            If (G_hTCINTWrite < 0) Then
                message = "Error setting up first IRQ " + Norrabex.DIO_TC.DIO_TC.GetErrorMessage(G_hTCINTWrite)
                MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                Return ret
            End If

            ' Timer1 does the reading on these models, so no second interrupt is set.
            If (G_UseTimer = True) Then
                ret = True
            Else
                'Then set an IRQ to read the data back
                G_hTCINTRead = Norrabex.DIO_TC.DIO_TC.TCsetUserInterrupt(G_CardHandle, cbProcRead, New IntPtr(CInt(G_CardHandle)), TCReadchip,
                                                                         Norrabex.DIO_TC.DIO_TC.ISR_READ_PPIABC, G_PpiChip, 0, 0, 0)
                If (G_hTCINTRead < 0) Then
                    message = "Error setting up second IRQ " + Norrabex.DIO_TC.DIO_TC.GetErrorMessage(G_hTCINTRead)
                    MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    Return ret
                Else
                    ret = True
                End If
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Called by the DLL on each read interrupt with the sampled PPI data.
    ''' </summary>
    Public Sub TCProcessReadTimerEvent(ByVal h As Short, ByVal wParam As IntPtr, ByVal data1 As UInteger)

        ProcessReadData(data1)

    End Sub


    ''' <summary>
    ''' Refills the DLL's write buffer with one full pattern cycle each time it is called.
    ''' </summary>
    Public Sub TCProcessWriteTimerEvent(ByVal h As Short, ByVal wParam As IntPtr, ByVal sizeOfBuffer As UInteger, ByVal pBuffer As IntPtr)
        Dim data(16) As Int32
        Dim lenToWrite As Int32
        If (data.Length < 16) Then
            Return
        End If
        ' Straight mode walks one bit, 2^n at step n, across bits 0 to 15.
        If (G_Straight = True) Then
            data(0) = 1
            data(1) = 2
            data(2) = 4
            data(3) = 8
            data(4) = 16
            data(5) = 32
            data(6) = 64
            data(7) = 128
            data(8) = 256
            data(9) = 512
            data(10) = 1024
            data(11) = 2048
            data(12) = 4096
            data(13) = 8192
            data(14) = 16384
            data(15) = 32768
        Else
            ' Each value sets two bits that move toward the centre and back. Example: 32769 is bit
            ' 15 plus bit 0, and 384 is bit 8 plus bit 7.
            data(0) = 32769
            data(1) = 16386
            data(2) = 8196
            data(3) = 4104
            data(4) = 2064
            data(5) = 1056
            data(6) = 576
            data(7) = 384
            data(8) = 384
            data(9) = 576
            data(10) = 1056
            data(11) = 2064
            data(12) = 4104
            data(13) = 8196
            data(14) = 16386
            data(15) = 32769
        End If

        ' Copies no more Int32 entries than the DLL reports its buffer can hold.
        If (sizeOfBuffer < data.Length) Then
            lenToWrite = sizeOfBuffer
        Else
            lenToWrite = data.Length
        End If

        Marshal.Copy(data, 0, pBuffer, lenToWrite)
        Return

    End Sub

    Private Sub buttonRegisterNonCallback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRegisterNonCallback.Click
        Dim Details As cardDetails

        If (ComboModel.SelectedIndex >= cards.Count) Then
            Return
        End If

        Details = cards(ComboModel.SelectedIndex)
        G_CardHandle = Norrabex.DIO_TC.DIO_TC.registerBoardEx(Details.Details.cardNo)
        If (G_CardHandle < 0) Then
            ReportError(G_CardHandle)
            Return
        End If
        ComboModel.Enabled = False
        buttonRegisterCallBack.Enabled = False
        buttonRegisterNonCallback.Enabled = False

        ' Only a fully set up board enables Go.
        If (InitialiseInterruptsNonCallBack(Details.Details) = True) Then
            ButtonGo.Enabled = True
        End If
        Return
    End Sub

    ''' <summary>
    ''' Non-callback mode: the same interrupts as callback mode are allocated without callbacks.
    ''' Each one is handed to an IRQServiceThread, which ButtonGo starts. The write thread is given
    ''' the current pattern direction, and the read thread gets the LED labels to show its data.
    ''' </summary>
    Private Function InitialiseInterruptsNonCallBack(ByVal Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T) As Boolean

        Dim message As String
        Dim ret As Boolean
        Dim TCWritechip, TCReadchip As Int16

        ret = False

        If (ConfigureIRQResources(Details, G_PpiChip, TCWritechip, TCReadchip, G_UseTimer) = True) Then

            G_hTCINTRead = -1

            G_hTCINTWrite = -1

            G_UseThread = True

            'First allocate an IRQ for the write to DIO to achieve bus bandwidth counter 

            G_hTCINTWrite = Norrabex.DIO_TC.DIO_TC.TCsetNCBufferUserInterrupt(G_CardHandle, TCWritechip, 16,
                                                                            0, Norrabex.DIO_TC.DIO_TC.ISR_WRITE_PPIABC, G_PpiChip,
                                                                            0, 0, 0)
            If (G_hTCINTWrite < 0) Then
                message = "Error setting up first IRQ " + Norrabex.DIO_TC.DIO_TC.GetErrorMessage(G_hTCINTWrite)
                MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                Return ret
            Else
                G_WriteThread = New IRQServiceThread
                G_WriteThread.CardHandle = G_CardHandle
                G_WriteThread.UserIntHandle = G_hTCINTWrite
                ' The write and read threads are given different timeouts, 40 and 20.
                G_WriteThread.timeout = 40
                G_WriteThread.ChangeDirection(G_Straight)
            End If

            If (G_UseTimer = True) Then
                ret = True
            Else
                'Then set an IRQ to read the data back
                G_hTCINTRead = Norrabex.DIO_TC.DIO_TC.TCsetNCBufferUserInterrupt(G_CardHandle, TCReadchip, 1,
                                                                         1, Norrabex.DIO_TC.DIO_TC.ISR_READ_PPIABC, G_PpiChip,
                                                                         0, 0, 0)
                If (G_hTCINTRead < 0) Then
                    message = "Error setting up second IRQ " + Norrabex.DIO_TC.DIO_TC.GetErrorMessage(G_hTCINTRead)
                    MessageBox.Show(message, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                    Return ret
                Else
                    G_ReadThread = New IRQServiceThread
                    G_ReadThread.CardHandle = G_CardHandle
                    G_ReadThread.UserIntHandle = G_hTCINTRead
                    G_ReadThread.timeout = 20
                    G_ReadThread.LEDS = Leds

                    ret = True
                End If
            End If
        End If
        Return ret
    End Function

End Class
