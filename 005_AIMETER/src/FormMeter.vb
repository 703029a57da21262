Public Class FormMeter
  Private cards As ArrayList
  Private InTimer As Boolean
  Private UniScale As Double, BiScale As Double
  Private G_VoltageScale As Double
  Private G_Channel As Integer
  Private G_CurrentPCI230_Range As Integer
  Private G_Diff As Boolean

  ''' <summary>
  ''' A value of -1 means no board is registered. FormMeter_FormClosed frees the board only when
  ''' the handle is 0 or more.
  ''' </summary>
  Private G_CardHandle As Int16 = -1

  Private G_CardDetails As Norrabex.DIO_TC.DIO_TC.Board_Details_T

  '*****Declare board recourd to hold Card Details
  Public Class cardDetails
    Public Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T
  End Class

#Region "Utilities"
  '*****Procedure to configure the Combo box with detected Norrabex Data Acquisition Cards
  Public Sub SetBoardList(ByVal Cardtypes() As Int16)

    Dim boardCount As Int32 = Cardtypes.Length
    Dim boardNum As Int16 = 0

    Dim CardIndex As Int32

    'clear combo box and list then configure for new use
    ComboModel.Items.Clear()

    'Set to start cycle losting all boards' description
    'Only those boards which agree will be listed

    Dim details As Norrabex.DIO_TC.DIO_TC.Board_Details_T
    Dim numCards As Int16 = 0

    ' Every board number from 0 to 255 is asked for. Exit For lists a board only once, even if it
    ' matches several wanted types.
    For boardNum = 0 To 255
      ' boardNum is a number that you need to "ask" the dio_tc.dll about          
      ' To find what model type (if any) you may have.         
      Dim ret As Int32
      ret = Norrabex.DIO_TC.DIO_TC.GetBoardDetailsEx(boardNum, details)
      '   If a board is found then get the models type
      If ret = 0 Then
        'If the Card Type Matches any we wire to then allow it to be added
        For CardIndex = 0 To boardCount - 1
          Dim cardDet As cardDetails
          If Norrabex.DIO_TC.DIO_TC.BoardTypeMatchesModel(details.boardtype, Cardtypes(CardIndex)) = 1 Then
            cardDet = New cardDetails()
            cardDet.Details = details
            ' Each entry added to cards is matched by an entry in ComboModel. BtnRegister_Click
            ' relies on both lists sharing the same index.
            cards.Add(cardDet)
            ComboModel.Items.Add(details.cardDesc)

            numCards = numCards + 1
            Exit For
          End If
        Next
      End If
    Next
    ' numCards holds the number of boards listed. With none, the Use button stays disabled.
    If numCards = 0 Then
      ComboModel.ForeColor = Color.Red
      ComboModel.Text = "NO SUPPORTED CARDS AVAILABLE!"
      BtnRegister.Enabled = False
    Else
      BtnRegister.Enabled = True
      ComboModel.SelectedIndex = 0
    End If
  End Sub

  '*****Reporting error Code
  Public Sub ReportError(ByVal code As Int16)
    Dim text As String = Norrabex.DIO_TC.DIO_TC.GetErrorMessage(code)
    MessageBox.Show(text, "DIO_TC DLL Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
  End Sub

#End Region

#Region "Instance Event Handlers"

  '*****Configureing intial state of Form and any data on its elements here
  Private Sub FormMeter_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
    cards = New ArrayList()

    G_CardHandle = -1
    '***** Setting the list of valid cards for this application
    Dim ValidCards(1) As Int16
    ValidCards(0) = Norrabex.DIO_TC.DIO_TC.PCI230
    ValidCards(1) = Norrabex.DIO_TC.DIO_TC.PCI260
    G_CardHandle = -1
    ' The value 3 matches the Tag of the ±10 V button, which is checked by default.
    G_CurrentPCI230_Range = 3

    InTimer = False
    Call SetBoardList(ValidCards)
  End Sub

  '*****Tidy up here
  Private Sub FormMeter_FormClosed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.FormClosed
    cards.Clear()
    If G_CardHandle >= 0 Then
      Norrabex.DIO_TC.DIO_TC.FreeBoard(G_CardHandle)
    End If
  End Sub

  '*****Quiting the Program
  Private Sub BtnQuit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnQuit.Click
    Me.Close()
  End Sub

  '*****Registering a card in the combo box to be used to produce settings, and code
  Private Sub BtnRegister_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRegister.Click
    Dim cardDet As cardDetails
    If ComboModel.SelectedIndex >= 0 AndAlso ComboModel.SelectedIndex < cards.Count Then
      cardDet = CType(cards(ComboModel.SelectedIndex), cardDetails)
      ' A negative return is an error code rather than a handle, and it is passed to ReportError.
      G_CardHandle = Norrabex.DIO_TC.DIO_TC.registerBoardEx(cardDet.Details.cardNo)
      If G_CardHandle < 0 Then
        ReportError(G_CardHandle)
      Else

        ComboModel.Enabled = False
        BtnRegister.Enabled = False
        FillControlsWithResources(cardDet.Details)
        panelPCI.Visible = True
        Panel1.Enabled = True
        InTimer = False
        timer250ms.Enabled = True
      End If
    End If
  End Sub

  '*****Reading Values from a Card Details recourd to personalise the controls on a form
  Private Sub FillControlsWithResources(ByVal Details As Norrabex.DIO_TC.DIO_TC.Board_Details_T)
    G_CardDetails = Details
    Select Case G_CardDetails.model
      Case Norrabex.DIO_TC.DIO_TC.PCI230, Norrabex.DIO_TC.DIO_TC.PCI260
        ' Cards with hwVersion above 0 use the full 16-bit count scale. Earlier cards use the
        ' smaller full-scale counts.
        If G_CardDetails.hwVersion > 0 Then
          UniScale = 65535
          BiScale = 32767
        Else
          UniScale = 65520
          BiScale = 32752
        End If
        labPCI230.Text = G_CardDetails.cardName & " Settings"
    End Select

  End Sub

  Private Sub radioButtonChan_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radioButtonChan0.CheckedChanged, radioButtonChan1.CheckedChanged, radioButtonChan2.CheckedChanged, radioButtonChan3.CheckedChanged, radioButtonChan4.CheckedChanged, radioButtonChan5.CheckedChanged, radioButtonChan6.CheckedChanged, radioButtonChan7.CheckedChanged, radioButtonChan8.CheckedChanged, radioButtonChan9.CheckedChanged, radioButtonChan10.CheckedChanged, radioButtonChan11.CheckedChanged, radioButtonChan12.CheckedChanged, radioButtonChan13.CheckedChanged, radioButtonChan14.CheckedChanged, radioButtonChan15.CheckedChanged
    Dim rb As RadioButton = CType(sender, RadioButton)
    ' The Tag holds the channel number as text.
    Dim channel As Integer = CInt(rb.Tag)
    Dim value As Boolean = rb.Checked
    If value = True Then
      If channel <> G_Channel Then
        G_Channel = channel
      End If
    End If
  End Sub

  Private Sub radioButtonPCI230_Range_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radioButtonPCI230_Bi_1_25.CheckedChanged, radioButtonPCI230_Bi_2_5.CheckedChanged, radioButtonPCI230_Bi_5.CheckedChanged, radioButtonPCI230_Bi_10.CheckedChanged, radioButtonPCI230_Uni_2_5.CheckedChanged, radioButtonPCI230_Uni_5.CheckedChanged, radioButtonPCI230_Uni_10.CheckedChanged, radioButtonPCI230_Uni_20.CheckedChanged
    Dim rb As RadioButton = CType(sender, RadioButton)
    Dim range As Integer = CInt(rb.Tag)
    Dim value As Boolean = rb.Checked
    If value = True Then
      G_CurrentPCI230_Range = range
    End If
  End Sub

  Private Sub radioButtonPCI230_SE_Diff_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles radioButtonPCI230_Diff.CheckedChanged, radioButtonPCI230_SE.CheckedChanged
    Dim rb As RadioButton = CType(sender, RadioButton)
    ' A Tag of "1" marks the Diff button and a Tag of "0" marks Single.
    Dim se_diff As Integer = CInt(rb.Tag)
    Dim val As Boolean = Not se_diff = 0
    Dim value As Boolean = rb.Checked
    Dim mask As Integer
    If value = True Then
      If val <> G_Diff Then
        G_Diff = val
        ' In differential mode the odd channels are disabled. Checking the even partner below
        ' fires radioButtonChan_CheckedChanged, which moves G_Channel off an odd channel.
        radioButtonChan1.Enabled = Not val
        radioButtonChan3.Enabled = Not val
        radioButtonChan5.Enabled = Not val
        radioButtonChan7.Enabled = Not val
        radioButtonChan9.Enabled = Not val
        radioButtonChan11.Enabled = Not val
        radioButtonChan13.Enabled = Not val
        radioButtonChan15.Enabled = Not val
        If val = True Then
          mask = 65535
          If radioButtonChan1.Checked = True Then radioButtonChan0.Checked = True
          If radioButtonChan3.Checked = True Then radioButtonChan2.Checked = True
          If radioButtonChan5.Checked = True Then radioButtonChan4.Checked = True
          If radioButtonChan7.Checked = True Then radioButtonChan6.Checked = True
          If radioButtonChan9.Checked = True Then radioButtonChan8.Checked = True
          If radioButtonChan11.Checked = True Then radioButtonChan10.Checked = True
          If radioButtonChan13.Checked = True Then radioButtonChan12.Checked = True
          If radioButtonChan15.Checked = True Then radioButtonChan14.Checked = True
        Else
          mask = 0
        End If
        Norrabex.DIO_TC.DIO_TC.AIOsetHWADCchanDiff(G_CardHandle, 0, mask)
      End If
    End If
  End Sub

#End Region

  Private Sub timer250ms_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer250ms.Tick
    ' The flag and the disabled timer together stop a second tick from starting while this read is
    ' still running. Both are restored at the end, so any early exit added later must restore them
    ' too.
    If InTimer = True Then Exit Sub
    InTimer = True
    timer250ms.Enabled = False

    Dim count As Integer
    Dim voltscale As Double = 1
    Dim voltrange As Double
    Dim bi_uni As Integer = 0
    Dim voltbase As Double
    Dim pga As Integer
    Dim diffMask As Integer

    voltrange = UniScale

    Select Case G_CardDetails.model
      Case Norrabex.DIO_TC.DIO_TC.PCI230, Norrabex.DIO_TC.DIO_TC.PCI260
        ' Range codes 0 to 3 are bipolar and 4 to 7 are unipolar. They come from the range
        ' buttons' Tag values, so the Tags and this test must stay in step.
        If G_CurrentPCI230_Range < 4 Then
          voltrange = BiScale
          bi_uni = 0
        Else
          voltrange = UniScale
          bi_uni = -1
        End If

        Select Case G_CurrentPCI230_Range
          ' Each pga value is paired with its full-scale voltage. A unipolar code uses the same
          ' pga as the bipolar code four below it, at twice the voltage.
          Case 0 : voltscale = 1.25 : pga = 65535
          Case 1 : voltscale = 2.5 : pga = 43690
          Case 2 : voltscale = 5.0 : pga = 21845
          Case 3 : voltscale = 10.0 : pga = 0
          Case 4 : voltscale = 2.5 : pga = 65535
          Case 5 : voltscale = 5.0 : pga = 43690
          Case 6 : voltscale = 10.0 : pga = 21845
          Case 7 : voltscale = 20.0 : pga = 0
        End Select
    End Select
    ' Gain, differential mode, polarity and channel are written again on every tick. A change of
    ' radio button therefore takes effect on the next reading without any other call.
    Call Norrabex.DIO_TC.DIO_TC.AIOsetHWADCchanGain(G_CardHandle, 0, 65535, pga)
    If G_Diff = True Then
      diffMask = &HFFFF
    Else
      diffMask = 0
    End If
    Call Norrabex.DIO_TC.DIO_TC.AIOsetHWADCchanDiff(G_CardHandle, 0, diffMask)
    ' This gives volts per count. For example, range 3 (±10 V) with BiScale 32767 gives 10 /
    ' 32767, about 0.000305 V. A count of 16384 then reads about +5.0002 V.
    voltbase = voltscale / voltrange
    Call Norrabex.DIO_TC.DIO_TC.AIOsetAllADCchanMode(G_CardHandle, 0, bi_uni)
    Call Norrabex.DIO_TC.DIO_TC.AIOsetADCmultiplexer(G_CardHandle, 0, G_Channel)
    System.Threading.Thread.Sleep(10) 'Very bad code here - one day you should replace it with a method
    ' which allows the current thread to sleep until such time as the new
    ' value has settled, for the lowest possible acqusition times on thje hardware.
    Call Norrabex.DIO_TC.DIO_TC.AIOstartADCconversion(G_CardHandle, 0)
    Call Norrabex.DIO_TC.DIO_TC.AIOgetADCdata(G_CardHandle, 0, count)
    G_VoltageScale = voltbase * count
    ' Only positive readings need the explicit plus sign. Negative values already get a minus from
    ' Format.
    If G_VoltageScale >= 0 Then
      labDisplay.Text = Format(G_VoltageScale, "+0.0000 V    ")
    Else
      labDisplay.Text = Format(G_VoltageScale, "0.0000 V    ")
    End If
    InTimer = False
    timer250ms.Enabled = True
  End Sub

End Class
