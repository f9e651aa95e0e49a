' A WPF window that searches provider records in one database using up to seven optional criteria
' and lists the matches in a sortable ListView. It can also copy a selected provider into a
' network on a second database. Button1_Click builds one WHERE fragment and one parameter
' dictionary, and uses both for the listing query and for a count of active network rows on the
' second database. ctx_Display_Click opens a details window and passes the row keys through Tag.
' ctx_Add_Click asks for a network and a join date, and rejects duplicates through CheckDuplicate.
' It then inserts an address row and an MHCP row in one transaction, asking for a re-registration
' date first if the practice has resigned before. Header clicks re-sort the list through Sort,
' using the two fields to remember the last header and direction.
Imports System.Data.SqlClient
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data
Imports System.ComponentModel

Public Class w_SearchandShow
    ''' <summary>
    ''' Header whose column is currently sorted; its arrow template is cleared when a different
    ''' header is clicked.
    ''' </summary>
    Dim _lastHeaderClicked As GridViewColumnHeader = Nothing
    ''' <summary>
    ''' Direction last applied, so a second click on the same header reverses it.
    ''' </summary>
    Dim _lastDirection As ListSortDirection = ListSortDirection.Ascending
    Private Sub Button1_Click(sender As Object, e As RoutedEventArgs) Handles Button1.Click

        Dim Criteria As String = String.Empty
        Dim xParams As New Dictionary(Of String, String)
        ' Hidden first, so the label stays hidden if the search stops early and no stale result
        ' text shows.
        ResultLabel.Visibility = System.Windows.Visibility.Hidden

        ' IsNullOrEmpty lets a box holding only spaces through, and that adds a clause that looks
        ' for the spaces.
        If String.IsNullOrEmpty(TextBox1.Text) = False Then 'Surname
            Criteria = "tSurname like '%' + @tSurname + '%'"
            xParams.Add("@tSurname", TextBox1.Text)
        End If
        If String.IsNullOrEmpty(TextBox2.Text) = False Then 'Practice Number
            If Len(Criteria) = 0 Then
                Criteria = "nPracNo = @nPracNo"
            Else
                Criteria = Criteria & " AND nPracNo = @nPracNo"
            End If
            xParams.Add("@nPracNo", TextBox2.Text)
        End If

        If String.IsNullOrEmpty(TextBox3.Text) = False Then 'SAMDO Number
            If Len(Criteria) = 0 Then
                Criteria = "nSAMDONo like @nSAMDONo"
            Else
                Criteria = Criteria & " AND nSAMDONo like @nSAMDONo"
            End If
            xParams.Add("@nSAMDONo", TextBox3.Text)
        End If

        If String.IsNullOrEmpty(TextBox4.Text) = False Then 'Id Number
            If Len(Criteria) = 0 Then
                Criteria = "tID = @tID"
            Else
                Criteria = Criteria & " AND tID = @tID"
            End If
            xParams.Add("@tID", TextBox4.Text)
        End If

        If String.IsNullOrEmpty(TextBox5.Text) = False Then 'Telephone
            If Len(Criteria) = 0 Then
                Criteria = "tTelNo like @tTelNo + '%'"
            Else
                Criteria = Criteria & " AND tTelNo like @tTelNo + '%'"
            End If
            xParams.Add("@tTelNo", TextBox5.Text)
        End If

        If String.IsNullOrEmpty(TextBox6.Text) = False Then 'Postal Code
            If Len(Criteria) = 0 Then
                Criteria = "tPosCode like @tPosCode + '%'"
            Else
                Criteria = Criteria & " AND tPosCode like @tPosCode + '%'"
            End If
            xParams.Add("@tPosCode", TextBox6.Text)
        End If

        If String.IsNullOrEmpty(TextBox7.Text) = False Then 'Dicipline
            If Len(Criteria) = 0 Then
                Criteria = "fk_Values_dicipline like '%' + @fk_Values_dicipline + '%'"
            Else
                Criteria = Criteria & " AND fk_Values_dicipline like '%' + @fk_Values_dicipline + '%'"
            End If
            xParams.Add("@fk_Values_dicipline", TextBox7.Text)
        End If

        ' With every box empty, no query is run at all.
        If String.IsNullOrEmpty(Criteria) = True Then
            MsgBox("Please select something to search for")
            Exit Sub
        Else
            'First select the potential members from the active database
            Dim xstrQuery As String = "Select * from lstHCPAddress where " & Criteria & " Order by NameOfPractice"

            ' Fill opens and closes this connection by itself, so it is never opened here.
            Dim xconITooth As New SqlConnection(My.Settings.condbITooth)
            Dim xadpProvNo As New SqlDataAdapter(xstrQuery, xconITooth)
            For Each xParam In xParams
                xadpProvNo.SelectCommand.Parameters.AddWithValue(xParam.Key, xParam.Value)
            Next
            Dim xdspProvNo As New DataSet
            xadpProvNo.Fill(xdspProvNo, "tblHCP")
            ' Bound before the count check, so an empty result still replaces the rows from the
            ' previous search.
            ListView1.DataContext = xdspProvNo.Tables("tblHCP").DefaultView

            ' Tables(0) is tblHCP, the only table filled so far.
            If xdspProvNo.Tables(0).Rows.Count = 0 Then
                MsgBox("Sorry no providers in that selection were found")
                Exit Sub
            End If

            'Secondly find out if any of the practices exists on the CMS database
            Dim xquery As String = String.Empty

            ' The same Criteria text and parameters are reused against tblMHCP, so every column a
            ' clause names must exist in both lstHCPAddress and tblMHCP.
            xquery = "Select * from tblMHCP where " & Criteria & " and NetworkStatus = 'Active'"

            Dim xconProv_CMS As New SqlConnection(My.Settings.conProv)
            Dim xadpProvNo_CMS As New SqlDataAdapter(xquery, xconProv_CMS)
            For Each xParam In xParams
                xadpProvNo_CMS.SelectCommand.Parameters.AddWithValue(xParam.Key, xParam.Value)
            Next
            ' Added as a second table in the same DataSet, which leaves Tables(0) as the listing.
            xadpProvNo_CMS.Fill(xdspProvNo, "tblProv")

            ' The count shown is always the listing count; the "exist on Network" wording depends
            ' only on whether any active tblMHCP row matched at all, not row by row.
            If xdspProvNo.Tables("tblProv").Rows.Count > 0 Then
                ResultLabel.Content = xdspProvNo.Tables(0).Rows.Count & " records found and practice exist on Network"
            Else
                ResultLabel.Content = xdspProvNo.Tables(0).Rows.Count & " records found"
            End If

            ResultLabel.Visibility = System.Windows.Visibility.Visible
        End If
    End Sub

    ''' <summary>
    ''' Tag carries the practice number and group practice number joined by a pipe, for example
    ''' "123|456". The handler expects a selected row, because SelectedItem is read late-bound for
    ''' both columns.
    ''' </summary>
    Private Sub ctx_Display_Click(sender As Object, e As RoutedEventArgs) Handles ctx_Display.Click
        Dim ow As New w_ShowAllDetails
        Dim xrec = ListView1.SelectedItem
        ow.Tag = xrec.item("nPracNo") & "|" & xrec.item("nGrpPracNo")
        ow.Show()
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Copies the selected provider's address and MHCP record from the first database into a chosen
    ''' network on the second database. The two inserts share one transaction, so either both rows
    ''' are saved or neither is.
    ''' </summary>
    Private Sub ctx_Add_Click(sender As Object, e As RoutedEventArgs) Handles ctx_Add.Click

        Dim xrec = ListView1.SelectedItem
        Dim xstrNetworkName As String = String.Empty
        Dim xdiaGetNetwork As New diaGetNetwork
        xdiaGetNetwork.WindowStartupLocation = Windows.WindowStartupLocation.CenterScreen
        ' ShowDialog returns a nullable Boolean; only an explicit True (OK) continues, and False
        ' or Nothing closes the dialog.
        Dim xwhatClicked = xdiaGetNetwork.ShowDialog
        Dim xNetworkID As Integer
        Dim xJoinDate As Date

        If xwhatClicked = True Then
            If xdiaGetNetwork.ComboBox1.SelectedValue Is Nothing = False Then
                ' The selected value's string is converted implicitly to Integer.
                xNetworkID = xdiaGetNetwork.ComboBox1.SelectedValue.ToString
                xstrNetworkName = xdiaGetNetwork.ComboBox1.Text
                xJoinDate = xdiaGetNetwork.DatePicker1.SelectedDate
            Else
                MsgBox("A network must be selected")
                Exit Sub
            End If
        Else
            xdiaGetNetwork.Close()
            Exit Sub
        End If

        ' Columns 1 and 2 of the selected row are taken by position as the group practice number
        ' and practice number, matching CheckDuplicate's parameter order.
        If CheckDuplicate(xrec(1), xrec(2), xNetworkID) = True Then
            MsgBox("This record can not be saved as it will create a duplicate entry")
            Exit Sub
        End If

        ' These two keys point at the source rows in tblAddress and tblMHCP on the first database.
        Dim xAddressID As Integer = xrec.item("FK_AddressID")
        Dim xID As Integer = xrec.item("id")

        Dim xstrOldAddress As String = "Select * from tblAddress where id = " & xAddressID
        Dim xstrOldMHCPRecord As String = "Select * from tblMHCP where id = " & xID

        ' Both adapters share one connection; each Fill opens and closes it in turn.
        Dim xconNewProv_Old As New SqlConnection(My.Settings.condbITooth)
        Dim xadapOldAdd As New SqlDataAdapter(xstrOldAddress, xconNewProv_Old)
        Dim xadapOldMHCP As New SqlDataAdapter(xstrOldMHCPRecord, xconNewProv_Old)
        Dim xdspOldAdd As New DataSet
        Dim xdrwAdd_Old As DataRow
        Dim xdrwMHCP_Old As DataRow

        xadapOldAdd.Fill(xdspOldAdd, "OldAddress")
        xadapOldMHCP.Fill(xdspOldAdd, "OldMHCP")

        Dim xcntOldAdd As Integer = xdspOldAdd.Tables(0).Rows.Count

        ' With no address row found nothing is inserted and no message is shown. The MHCP row at
        ' Tables(1) is assumed to exist from here on.
        If xcntOldAdd > 0 Then
            xdrwAdd_Old = xdspOldAdd.Tables(0).Rows(0)

            'First insert into Address table

            Dim xconNewProv_NEW_ADT = New SqlConnection(My.Settings.conProv)
            Dim xcmdNewProv_NEW_ADT As New SqlCommand("sp_InsertAddress", xconNewProv_NEW_ADT)

            xcmdNewProv_NEW_ADT.CommandType = CommandType.StoredProcedure
            ' Address fields are copied by column position 1 through 20, so the column order of
            ' tblAddress must match this parameter list.
            xcmdNewProv_NEW_ADT.Parameters.Add("@tType", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(1)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhAd1", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(2)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhAd2", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(3)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhAd3", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(4)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhAd4", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(5)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhPosCode", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(6)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosAd1", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(7)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosAd2", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(8)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosAd3", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(9)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosAd4", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(10)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosCode", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(11)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tTelNo", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(12)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tFaxNo", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(13)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tCelNo", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(14)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tEmail", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(15)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tEMGTelNo", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(16)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosCountry", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(17)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPosProvince", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(18)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhyCountry", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(19)
            xcmdNewProv_NEW_ADT.Parameters.Add("@tPhyProvince", SqlDbType.VarChar, 50).Value = xdrwAdd_Old(20)
            ' The stored procedure returns the new address ID here, and it becomes FK_AddressID of
            ' the new MHCP row.
            xcmdNewProv_NEW_ADT.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Output

            ' ExecuteNonQuery needs an open connection, unlike Fill. This connection and its
            ' transaction are shared with sp_InsertMHCP below. The address is committed only with
            ' the MHCP row; each exit before that closes the connection, which rolls it back.
            xconNewProv_NEW_ADT.Open()
            Dim xtrnNewProv As SqlTransaction = xconNewProv_NEW_ADT.BeginTransaction()
            xcmdNewProv_NEW_ADT.Transaction = xtrnNewProv
            xcmdNewProv_NEW_ADT.ExecuteNonQuery()
            ' The output value is available only after ExecuteNonQuery has run.
            Dim xFK_AddressID As Integer = xcmdNewProv_NEW_ADT.Parameters("@ID").Value
            xdrwMHCP_Old = xdspOldAdd.Tables(1).Rows(0)

            Dim xstrCurrentMHCP As String
            ' Newest resignation first, so Rows(0) gives the latest ResignDate used in the prompt
            ' and the date check.
            xstrCurrentMHCP = "Select * from tblMHCP where nPracNo = @nPracNo and nGrpPracNo = @nGrpPracNo and NetworkStatus = 'Resign' Order by ResignDate Desc"

            ' This lookup runs on its own connection, outside the open transaction.
            Dim xconCurrentMHCP As New SqlConnection(My.Settings.conProv)
            Dim xadpCurrentMHCP As New SqlDataAdapter(xstrCurrentMHCP, xconCurrentMHCP)
            ' Item(2) is the practice number and Item(1) the group practice number, the same
            ' positions passed to sp_InsertMHCP below.
            xadpCurrentMHCP.SelectCommand.Parameters.AddWithValue("@nPracNo", xdrwMHCP_Old.Item(2))
            xadpCurrentMHCP.SelectCommand.Parameters.AddWithValue("@nGrpPracNo", xdrwMHCP_Old.Item(1))
            xadpCurrentMHCP.Fill(xdspOldAdd, "CurrentMHCP")

            Dim xcntNoOfResigned = xdspOldAdd.Tables("CurrentMHCP").Rows.Count

            If xcntNoOfResigned > 0 Then
                If MsgBox("This practitioner was previously registered and resigned on " & xdspOldAdd.Tables("CurrentMHCP").Rows(0).Item("ResignDate") & vbCrLf &
                              "Click OK if you want to re-register this practice", vbOKCancel) = MsgBoxResult.Ok Then

                    Dim x_Prompt As String = "Re-registration date"
                    Dim x_Title As String = "MHCP Re-registration"
                    ' The input box opens with today's date in the current culture's short format.
                    Dim x_Value As String = Date.Today.ToShortDateString

                    ' Cancel or an empty box gives "", which is no date, and stops as Cancel does.
                    Dim x_Answer As String = InputBox(x_Prompt, x_Title, x_Value)
                    If IsDate(x_Answer) = False Then
                        xconNewProv_NEW_ADT.Close()
                        Exit Sub
                    End If
                    ' The text is converted to Date using the current culture, and it replaces the
                    ' join date chosen in the network dialog.
                    xJoinDate = x_Answer
                    Dim xResignDate As Date = xdspOldAdd.Tables("CurrentMHCP").Rows(0).Item("ResignDate")
                    ' Only a date strictly before the resignation is refused, so a re-registration
                    ' dated the same day as the resignation is accepted.
                    If xJoinDate < xResignDate Then
                        MsgBox("This practice resigned on " & xResignDate & ".  A new registration date must be after that date")
                        xconNewProv_NEW_ADT.Close()
                        Exit Sub
                    End If
                Else
                    xconNewProv_NEW_ADT.Close()
                    Exit Sub
                End If
            End If

            ' Created on the same open connection and transaction as the address insert, so a
            ' failure here also undoes the address row.
            Dim xcmdNewProv As New SqlCommand("sp_InsertMHCP", xconNewProv_NEW_ADT, xtrnNewProv)

            xcmdNewProv.CommandType = CommandType.StoredProcedure
            ' MHCP fields are copied by column position; positions 0, 24, 26, 29, 30 and 42 to 44
            ' are not sent, so the column order of tblMHCP must stay aligned with these indexes.
            xcmdNewProv.Parameters.Add("@nGrpPracNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(1)
            xcmdNewProv.Parameters.Add("@nPracNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(2)
            xcmdNewProv.Parameters.Add("@nPartnerNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(3)
            xcmdNewProv.Parameters.Add("@nSAMDONo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(4)
            xcmdNewProv.Parameters.Add("@fk_Values_Dicipline", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(5)
            xcmdNewProv.Parameters.Add("@ttitle", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(6)
            xcmdNewProv.Parameters.Add("@tInitials", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(7)
            xcmdNewProv.Parameters.Add("@tPracticeName", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(8)
            xcmdNewProv.Parameters.Add("@tsurname", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(9)
            xcmdNewProv.Parameters.Add("@tLanguage", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(10)
            xcmdNewProv.Parameters.Add("@tID", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(11)
            xcmdNewProv.Parameters.Add("@tIdType", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(12)
            xcmdNewProv.Parameters.Add("@tCountry", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(13)
            xcmdNewProv.Parameters.Add("@tProvince", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(14)
            xcmdNewProv.Parameters.Add("@tPlanCode", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(15)
            xcmdNewProv.Parameters.Add("@tPayMethod", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(16)
            xcmdNewProv.Parameters.Add("@tBank", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(17)
            xcmdNewProv.Parameters.Add("@tBnkAccName", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(18)
            xcmdNewProv.Parameters.Add("@tBnkBranch", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(19)
            xcmdNewProv.Parameters.Add("@tBnkBranchCode", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(20)
            xcmdNewProv.Parameters.Add("@tBnkAccNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(21)
            xcmdNewProv.Parameters.Add("@tBnkAccType", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(22)

            ' A DBNull source becomes "" through ToString and is sent as DBNull. Any other value
            ' is sent as text, and SqlClient converts it to DateTime when the command runs.
            If String.IsNullOrEmpty(xdrwMHCP_Old.Item(23).ToString) = True Then
                xcmdNewProv.Parameters.Add("@dRegStartDate", SqlDbType.DateTime, 50).Value = DBNull.Value
            Else
                xcmdNewProv.Parameters.Add("@dRegStartDate", SqlDbType.DateTime, 50).Value = xdrwMHCP_Old.Item(23).ToString
            End If

            If String.IsNullOrEmpty(xdrwMHCP_Old.Item(25).ToString) = True Then
                xcmdNewProv.Parameters.Add("@dSusStartDate", SqlDbType.DateTime, 50).Value = DBNull.Value
            Else
                xcmdNewProv.Parameters.Add("@dSusStartDate", SqlDbType.DateTime, 50).Value = xdrwMHCP_Old.Item(25).ToString
            End If

            xcmdNewProv.Parameters.Add("@tStatus", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(27)
            xcmdNewProv.Parameters.Add("@tLUPUser", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(28)
            ' Links the new MHCP row to the address row inserted earlier in this transaction.
            xcmdNewProv.Parameters.Add("@FK_AddressID", SqlDbType.VarChar, 50).Value = xFK_AddressID
            xcmdNewProv.Parameters.Add("@tVatNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(31)
            xcmdNewProv.Parameters.Add("@tGrpPracDicipline", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(32)
            xcmdNewProv.Parameters.Add("@tGrpPracSubDicipline", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(33)
            xcmdNewProv.Parameters.Add("@tPracSubDicipline", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(34)
            xcmdNewProv.Parameters.Add("@tPracType", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(35)
            xcmdNewProv.Parameters.Add("@nNumPartners", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(36)
            xcmdNewProv.Parameters.Add("@tFirstName", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(37)
            xcmdNewProv.Parameters.Add("@blnIsCo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(38)
            xcmdNewProv.Parameters.Add("@tTradingName", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(39)
            xcmdNewProv.Parameters.Add("@tCoRegNo", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(40)
            xcmdNewProv.Parameters.Add("@blnDispensing", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(41)
            xcmdNewProv.Parameters.Add("@txtLastAction", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(45)
            xcmdNewProv.Parameters.Add("@blnEDI", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(46)
            xcmdNewProv.Parameters.Add("@txtEDIVan", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(47)
            xcmdNewProv.Parameters.Add("@intBHFID", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(48)
            xcmdNewProv.Parameters.Add("@tPrevStatus", SqlDbType.VarChar, 50).Value = xdrwMHCP_Old.Item(49)
            ' The chosen network and the status "Active" are the two values that CheckDuplicate
            ' and the second search query filter on.
            xcmdNewProv.Parameters.Add("@fk_tblNetwork", SqlDbType.VarChar, 50).Value = xNetworkID
            xcmdNewProv.Parameters.Add("@NetworkStatus", SqlDbType.VarChar, 20).Value = "Active"

            ' xJoinDate already holds either the dialog date or, when a resignation was found, the
            ' re-registration date, so the same value is sent either way.
            If xcntNoOfResigned = 0 Then
                xcmdNewProv.Parameters.Add("@JoinDate", SqlDbType.Date).Value = xJoinDate
            Else
                xcmdNewProv.Parameters.Add("@JoinDate", SqlDbType.Date).Value = xJoinDate
            End If

            xcmdNewProv.Parameters.Add("@ID", SqlDbType.Int).Direction = ParameterDirection.Output

            ' Commit happens only after the MHCP insert succeeds, which makes the address and MHCP
            ' rows permanent together.
            Try
                xcmdNewProv.ExecuteNonQuery()
                Dim xID_MHCP As Integer = xcmdNewProv.Parameters("@ID").Value
                xtrnNewProv.Commit()
            Catch sqlEx As SqlException
                ' 2601 is SQL Server's duplicate-key error for a unique index. Here it is reported
                ' as the practitioner already belonging to this network.
                If sqlEx.Number = 2601 Then
                    MsgBox("The practioner is already an member of this network")
                Else
                    MsgBox("An error occured when trying to save the record - " & sqlEx.Message)
                End If
                ' Closing without a commit rolls back the address insert as well.
                xconNewProv_NEW_ADT.Close()
                Exit Sub
            End Try
            e.Handled = True
            ' Closed after the commit, so the connection is released on the success path too.
            xconNewProv_NEW_ADT.Close()

            MsgBox("Practitioner " & xdrwMHCP_Old.Item(2) & " sucessfully added to network - " & xstrNetworkName)
        End If

    End Sub

    ''' <summary>
    ''' Clicking a new header sorts its column ascending, and clicking the same header again toggles
    ''' the direction. The padding header to the right of the last column is ignored. The header's
    ''' text is used as the sort property, so it must equal a column name in the bound rows.
    ''' </summary>
    Private Sub GridViewColumnHeaderClickedHandler(ByVal sender As Object, ByVal e As RoutedEventArgs)
        Dim headerClicked As GridViewColumnHeader
        Dim direction As ListSortDirection

        headerClicked = TryCast(e.OriginalSource, GridViewColumnHeader)
        If headerClicked IsNot Nothing Then
            If headerClicked.Role <> GridViewColumnHeaderRole.Padding Then
                If headerClicked IsNot _lastHeaderClicked Then
                    direction = ListSortDirection.Ascending
                Else
                    If _lastDirection = ListSortDirection.Ascending Then
                        direction = ListSortDirection.Descending
                    Else
                        direction = ListSortDirection.Ascending
                    End If
                End If
                ' A header that is not a string gives Nothing as the property name.
                Sort(TryCast(headerClicked.Column.Header, String), direction)
                If direction = ListSortDirection.Ascending Then
                    ' The arrow templates are looked up in this window's resources; a missing key
                    ' gives Nothing, which shows the header with no template.
                    headerClicked.Column.HeaderTemplate = TryCast(Resources("HeaderTemplateArrowUp"), DataTemplate)
                Else
                    headerClicked.Column.HeaderTemplate = TryCast(Resources("HeaderTemplateArrowDown"), DataTemplate)
                End If
                ' Only the previous header's arrow is cleared, so at most one column shows an
                ' arrow.
                If _lastHeaderClicked IsNot Nothing AndAlso _lastHeaderClicked IsNot headerClicked Then
                    _lastHeaderClicked.Column.HeaderTemplate = Nothing
                End If
                _lastHeaderClicked = headerClicked
                _lastDirection = direction
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clearing first keeps the sort to a single column, replacing any earlier sort rather than
    ''' adding to it.
    ''' </summary>
    Private Sub Sort(sortBy As String, direction As ListSortDirection)
        ' Works on the default collection view of the list's items, the same view the ListView
        ' displays.
        Dim dataView As ICollectionView = CollectionViewSource.GetDefaultView(ListView1.ItemsSource)

        dataView.SortDescriptions.Clear()
        Dim sd As New SortDescription(sortBy, direction)
        dataView.SortDescriptions.Add(sd)
        ' Refresh reapplies the new sort description to the displayed rows straight away.
        dataView.Refresh()
    End Sub

    ''' <summary>
    ''' Returns True when an Active tblMHCP row on the second database already has the same group
    ''' practice number, practice number and network. With no As clause it returns a boxed Boolean,
    ''' which the caller compares with True.
    ''' </summary>
    Private Function CheckDuplicate(xGrpPrac As String, xPrac As String, xNetworkID As Integer)

        Dim xstrQuery As String
        ' The network ID is an Integer, so it is joined into the SQL text; the two practice
        ' numbers go in as parameters.
        xstrQuery = "Select * from tblMHCP where nGrpPracNo = @nGrpPracNo and nPracNo = @nPracNo and FK_tblNetwork = " & xNetworkID & " and NetworkStatus = 'Active'"
        Dim xconConn As New SqlConnection(My.Settings.conProv)
        Dim xadap As New SqlDataAdapter(xstrQuery, xconConn)
        ' A Nothing argument is sent as an empty string, because AddWithValue cannot infer a type
        ' from Nothing.
        xadap.SelectCommand.Parameters.AddWithValue("@nGrpPracNo", If(xGrpPrac, String.Empty))
        xadap.SelectCommand.Parameters.AddWithValue("@nPracNo", If(xPrac, String.Empty))
        Dim xds As New DataSet
        xadap.Fill(xds, "tblProv")

        If xds.Tables("tblProv").Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
