' At load, the form reads the DIO_TC DLL and .NET wrapper versions, probes board indexes for
' details into the cards list, reads a driver version through temporarily registered boards, then
' fills DataGrid1 with one row per detected board. The cards list is created in the Load handler,
' so GetAllBoardList and the close handler depend on Load having run first. G_CardHandle is freed
' on close only when it holds a non-negative handle.
Imports Norrabex.DIO_TC


Partial Public Class FormSYSINFO
    Inherits Form

    ''' <summary>
    ''' Column indexes into DataGrid1, used with the row number as (column, row).
    ''' </summary>
    Private Const COL_NO As Integer = 0
    Private Const COL_MODEL As Integer = 1
    Private Const COL_BUS As Integer = 2
    Private Const COL_HWREV As Integer = 3
    Private Const COL_DESC As Integer = 4
    Private Const COLS As Integer = 5

    Private cards As ArrayList
    Private G_CardHandle As Short = -1

    ''' <summary>
    ''' Wraps the board details structure in a class so each entry in the ArrayList is one object.
    ''' </summary>
    Public Class cardDetails
        Public Details As DIO_TC.Board_Details_T
    End Class

    Public Sub New()
        MyBase.New()
        '
        ' The Me.InitializeComponent call is required for Windows Forms designer support
        '
        Me.InitializeComponent()
    End Sub 'New

    ''' <summary>
    ''' Appends to cards without clearing it, so a second call would add duplicate rows. It returns
    ''' True when at least one board answered.
    ''' </summary>
    Public Function GetAllBoardList() As Boolean
        ' Use the Ex function to obtain information about all
        ' possible cards in the system.
        Dim cnt As Int16 = 0
        ' The <= test probes 257 indexes, 0 through 256, and keeps only those where
        ' GetBoardDetailsEx returns 0.
        While (cnt <= 256)
            Dim Card As cardDetails
            Dim DevParam As New DIO_TC.Board_Details_T()

            If (DIO_TC.GetBoardDetailsEx(cnt, DevParam) = 0) Then
                Card = New cardDetails()
                Card.Details = DevParam
                cards.Add(Card)
            End If

            cnt += 1
        End While

        If (cards.Count > 0) Then
            Return True
        End If

        Return False
    End Function

    Private Sub FormSysInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cards = New ArrayList()

        Dim version As Short = DIO_TC.DIO_TC_dllVersion()
        ' The high byte is the major number and the low byte is the two-digit minor; for example,
        ' 259 becomes "1.03".
        EditDLLVersion.Text = (version \ 256) & "." & Format(version Mod 256, "00")

        version = DIO_TC.DIO_TC_NET_dllVersion()
        EditNETVersion.Text = (version \ 256) & "." & Format(version Mod 256, "00")

        If (GetAllBoardList()) Then
            ' Poll through some of the driver calls for testing.
            ' First find a card that works
            Dim errNo As Short
            Dim driverVersion As Integer
            Dim handle As Short
            Dim cnt As Short
            cnt = 0
            ' Each board that registers and reports a driver version overwrites the text box, so
            ' the last such board's version is shown.
            While (cnt <= 255)
                handle = DIO_TC.registerBoardEx(cnt)
                If (handle >= 0) Then
                    errNo = DIO_TC.DIO_TC_driverVersion(handle, driverVersion)
                    If (errNo = 0) Then

                        ' Poll for the driver version
                        driverVersion = driverVersion \ 65536	' Remove the build number
                        ' After the build number is removed, 258 (a raw value of 16908293)
                        ' displays as "1.02".
                        EditDriverVersion.Text = (driverVersion \ 256) & "." & Format(driverVersion Mod 256, "00")
                    End If

                    ' We found a valid card, so free it again
                    DIO_TC.FreeBoard(handle)
                End If

                cnt += 1
            End While

        End If

        ' show up all the cards in the DataGridView
        If (cards.Count > 0) Then
            Dim card As cardDetails
            ' Insert rows 
            DataGrid1.RowCount = cards.Count
            Dim cnt As Short = 0
            While (cnt <= cards.Count - 1)
                card = CType(cards(cnt), cardDetails)
                ' The No column shows the position in cards, not the probed board index.
                DataGrid1(COL_NO, cnt).Value = CStr(cnt)
                DataGrid1(COL_MODEL, cnt).Value = card.Details.cardName
                Select Case (card.Details.busType)
                    Case DIO_TC.BusTypes.ISA
                        DataGrid1(COL_BUS, cnt).Value = "ISA"
                    Case DIO_TC.BusTypes.PCI
                        DataGrid1(COL_BUS, cnt).Value = "PCI"
                    Case DIO_TC.BusTypes.USB
                        DataGrid1(COL_BUS, cnt).Value = "USB"
                    Case Else
                        DataGrid1(COL_BUS, cnt).Value = "Unknown"
                End Select

                ' When the two hardware versions differ, both are shown in red, for example "2/3".
                If (card.Details.hwVersion <> card.Details.hwVersReal) Then
                    DataGrid1(COL_HWREV, cnt).Value = CStr(card.Details.hwVersion) & "/" & CStr(card.Details.hwVersReal)
                    DataGrid1(COL_HWREV, cnt).Style.ForeColor = Color.Red
                Else
                    DataGrid1(COL_HWREV, cnt).Value = CStr(card.Details.hwVersion)
                    DataGrid1(COL_HWREV, cnt).Style.ForeColor = Color.Black
                End If
                DataGrid1(COL_DESC, cnt).Value = card.Details.cardDesc

                cnt += 1
            End While
        End If

    End Sub

    ''' <summary>
    ''' A failing Load that left cards as Nothing would make Clear throw here.
    ''' </summary>
    Private Sub FormSysInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If (G_CardHandle >= 0) Then
            DIO_TC.FreeBoard(G_CardHandle)
        End If

        cards.Clear()
    End Sub

    Private Sub BtnQuit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnQuit.Click
        Me.Close()
    End Sub
End Class
