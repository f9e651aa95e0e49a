Imports Xunit

''' <summary>
''' The typed DataSet dsITooth of the register, through the program's own assembly. The WPF
''' windows cannot load on these machines.
''' </summary>
Public Class dsIToothTests

    <Fact>
    Public Sub AddedPractitionerIsFoundByIdUnderItsAddress()
        Dim ds As New dsITooth
        Dim xAddresses = CType(ds.Tables("tblAddress"), dsITooth.tblAddressDataTable)
        Dim xPractitioners = CType(ds.Tables("tblMHCP"), dsITooth.tblMHCPDataTable)
        ' The address row is added to tblAddress before the practitioner row refers to it, so the
        ' found practitioner can be followed back to it through tblAddressRow.
        Dim xAddress = xAddresses.NewRow
        xAddresses.Rows.Add(xAddress)
        Dim xChanged As dsITooth.tblMHCPRowChangeEvent = Nothing
        ' The handler keeps only the last change event raised for tblMHCP; the single add below is
        ' the change the assertions read.
        AddHandler xPractitioners.tblMHCPRowChanged, Sub(sender, e) xChanged = e

        Dim xDate As Date = #2026-01-15#
        ' The address row is passed in place of a key; the test then checks that FK_AddressID
        ' takes that row's id.
        Dim xRow = xPractitioners.AddtblMHCPRow("0012345", "1234567", "01", "S1", "014", "Dr", "AB",
            "Main Street Practice", "Smith", "English", "8001015009087", "ID", "South Africa", "Gauteng",
            "PLAN", "EFT", "Bank", "A Smith", "Branch", "250655", "123456789", "Cheque",
            xDate, xDate, xDate, xDate, "Active", "user", xDate, xAddress, "4000000000", "014", "001",
            "002", "P", 2, "Anne", False, "Smith Inc", "2001/000001/07", True, xDate, xDate, xDate,
            "Added", True, "VAN", 7, "Active")

        ' The id is read back from the row rather than chosen by the test, so the lookup works
        ' with whatever value the table assigned.
        Dim xFound = xPractitioners.FindByid(CLng(xRow("id")))
        Assert.Same(xRow, xFound)
        Assert.Equal(CLng(xAddress("id")), xFound.FK_AddressID)
        Assert.Same(xAddress, xFound.tblAddressRow)
        Assert.Same(xRow, xChanged.Row)
        Assert.Equal(DataRowAction.Add, xChanged.Action)
    End Sub

    <Fact>
    Public Sub NullColumnIsReportedAndItsTypedReadThrows()
        Dim ds As New dsITooth
        Dim xPractitioners = CType(ds.Tables("tblMHCP"), dsITooth.tblMHCPDataTable)
        ' Only nPracNo is set before the row is added, so nGrpPracNo and tVATNo stay null.
        Dim xRow = xPractitioners.NewtblMHCPRow
        xRow("nPracNo") = "1234567"
        xPractitioners.AddtblMHCPRow(xRow)

        ' The Is...Null check reports a null without throwing, while reading the same kind of
        ' column through its typed property throws StrongTypingException.
        Assert.True(xRow.IsnGrpPracNoNull)
        Assert.Throws(Of StrongTypingException)(Function() xRow.tVATNo)
    End Sub
End Class
