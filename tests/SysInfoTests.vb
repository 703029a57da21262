Imports Norrabex.DIO_TC
Imports SYS_INFO

Public Class SysInfoTests
    ''' <summary>
    ''' Reads a grid cell as a string, giving Nothing for an empty cell.
    ''' </summary>
    Private Function Cell(grid As DataGridView, col As Integer, row As Integer) As String
        Return CStr(grid(col, row).Value)
    End Function

    <Fact>
    Public Sub ListsEveryBoardAndTheVersions()
        Setting("BOARDS", "PCI215,PCI230+,PC30AT")
        Using form = Start(New FormSYSINFO())
            Dim grid = Ctl(Of DataGridView)(form, "DataGrid1")
            ' Leaves out the grid's blank new-entry row, so the count is that of the listed
            ' boards.
            Dim rows = grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).ToList()
            Assert.Equal(3, rows.Count)
            ' Each row holds the board's index, name, bus type and a fourth value, 0 here and 1
            ' for the PCI230+.
            Assert.Equal({"0", "PCI215", "PCI", "0"}, {Cell(grid, 0, 0), Cell(grid, 1, 0), Cell(grid, 2, 0), Cell(grid, 3, 0)})
            Assert.Equal({"PCI230+", "PCI", "1"}, {Cell(grid, 1, 1), Cell(grid, 2, 1), Cell(grid, 3, 1)})
            ' An ISA board shows the ISA bus type, and its description gives its base address and
            ' IRQ.
            Assert.Equal({"PC30AT", "ISA"}, {Cell(grid, 1, 2), Cell(grid, 2, 2)})
            Assert.StartsWith("PC30AT (base=340h irq=7", Cell(grid, 4, 2))
            ' The version from the DLL, the .NET library and the driver are shown in separate
            ' boxes, and all three agree here.
            Assert.Equal("6.13", Ctl(Of TextBox)(form, "EditDLLVersion").Text)
            Assert.Equal("6.13", Ctl(Of TextBox)(form, "EditNETVersion").Text)
            Assert.Equal("6.13", Ctl(Of TextBox)(form, "EditDriverVersion").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NoBoardLeavesTheGridEmptyAndTheDriverVersionUnknown()
        ' An empty board list means there is no driver to ask.
        Setting("BOARDS", "")
        Using form = Start(New FormSYSINFO())
            Dim grid = Ctl(Of DataGridView)(form, "DataGrid1")
            Assert.Equal(0, grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' Without a board, the driver version box shows "NOT AVAILABLE" in place of a number.
            Assert.Equal("NOT AVAILABLE", Ctl(Of TextBox)(form, "EditDriverVersion").Text)
        End Using
    End Sub

    <Fact>
    Public Sub BoardDetailsFollowTheLibraryRules()
        Setting("BOARDS", "PCIe236+,PC36AT")
        Dim pci As New DIO_TC.Board_Details_T, isa As New DIO_TC.Board_Details_T, none As New DIO_TC.Board_Details_T
        Assert.Equal(DIO_TC.OK, DIO_TC.GetBoardDetailsEx(0, pci))
        Assert.Equal(DIO_TC.OK, DIO_TC.GetBoardDetailsEx(1, isa))
        ' Index 2 lies beyond the two listed boards, so the call returns ERRSUPPORT.
        Assert.Equal(DIO_TC.ERRSUPPORT, DIO_TC.GetBoardDetailsEx(2, none))
        ' Even after ERRSUPPORT the details carry the index that was asked for.
        Assert.Equal(2S, none.cardNo)
        Assert.Equal("PCIe236+", pci.cardName)
        Assert.Equal(DIO_TC.BusTypes.PCI, pci.busType)
        ' Only a PCI board's description names its bus and slot.
        Assert.Contains(" pcibus=2 pcislot=4)", pci.cardDesc)
        Assert.Equal("PC36AT", isa.cardName)
        Assert.Equal(DIO_TC.BusTypes.ISA, isa.busType)
        Assert.DoesNotContain("pcibus", isa.cardDesc)
        Assert.Equal("Error Code -5: Invalid channel", DIO_TC.GetErrorMessage(DIO_TC.ERRCHAN))
        ' An unknown error code still gets the "Error Code N:" prefix, followed by "Undefined
        ' code."
        Assert.Equal("Error Code -42: Undefined code.", DIO_TC.GetErrorMessage(-42))
    End Sub
End Class
