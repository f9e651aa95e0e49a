' Shows one practitioner, looked up by practice number and group practice number, and lets the
' user resign them from the network or change their join date. LoadDisplay searches the network
' database first. When nothing is found there, it falls back to a second connection and shows that
' record read-only. Every query result is stored as a named table in the shared DataSet ds. The
' arrow buttons move xCurRecord through the NetworkMHCP rows and fetch each row's address again.
' Both action buttons first copy the current tblMHCP row into tblNetworkLog and then update it, so
' the log keeps the values from before each change.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Reflection
Imports System.ComponentModel
Imports System.Windows

Public Class w_ShowAllDetails

    ''' <summary>
    ''' Holds every named table this window fills (NetworkMHCP, NetworkAddress, History, OldRec,
    ''' BHFMHCP, BHFAddress). Fill appends rows to an existing table, so each table is cleared
    ''' before it is refilled and read through Rows(0).
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Number of NetworkMHCP rows found by the last LoadDisplay.
    ''' </summary>
    Dim xAllRecords As Integer
    ''' <summary>
    ''' Index of the NetworkMHCP row on screen. LoadDisplay sets it to 0, and the arrow buttons
    ''' change it only after the new row has been shown.
    ''' </summary>
    Dim xCurRecord As Integer

    ''' <summary>
    ''' Builds one column per property that TypeDescriptor reports for T, then adds one row per item
    ''' in list order. For example, three items of a type with two properties give a table of two
    ''' columns and three rows. An empty list gives the columns and no rows.
    ''' </summary>
    Public Shared Function ToDataTable(Of T)(ByVal data As IList(Of T)) As DataTable
        Dim props As PropertyDescriptorCollection =
                     TypeDescriptor.GetProperties(GetType(T))
        Dim table As New DataTable()
        For i As Integer = 0 To props.Count - 1
            Dim prop As PropertyDescriptor = props(i)
            table.Columns.Add(prop.Name, prop.PropertyType)
        Next
        ' One slot per column, refilled for each item before Rows.Add. If T has no properties, the
        ' bound is -1 and the array is empty.
        Dim values(props.Count - 1) As Object
        For Each item As T In data
            For i As Integer = 0 To values.Length - 1
                values(i) = props(i).GetValue(item)
            Next
            table.Rows.Add(values)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Tag must hold "practice|group practice", for example "123|456", which splits into the two
    ''' arguments. If Tag has no "|", element 1 doesn't exist and the access throws.
    ''' </summary>
    Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim xPracGrpPrac As String = Me.Tag.ToString
        Dim xPrac_Grp As String() = xPracGrpPrac.Split("|"c)

        LoadDisplay(xPrac_Grp(0), xPrac_Grp(1))
    End Sub

    ''' <summary>
    ''' Resigns the record whose id is in TextBox13. It reads the current row, writes that row to
    ''' tblNetworkLog, updates tblMHCP and then redraws. The insert must run before the update, or
    ''' the log would record the values after the change.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As RoutedEventArgs) Handles Button1.Click
        Dim xUpdate As String
        Dim xInsert As String
        ' Today's date as year-month-day text, used as the new ResignDate.
        Dim xDate As String = Date.Now.ToString("yyyy-MM-dd")
        Dim xID As String = TextBox13.Text
        Dim xSQL As String = "Select id, [FK_tblNetwork],[JoinDate],[ResignDate],[NetworkStatus],[lstNetworkUser],[NetworkAction] from tblMHCP where id = @id"

        Dim conprov As SqlConnection = New SqlConnection(My.Settings.conProv)
        Dim ConnectProv As SqlDataAdapter
        ConnectProv = New SqlDataAdapter(xSQL, conprov)
        ConnectProv.SelectCommand.Parameters.AddWithValue("@id", xID)
        ' Clears OldRec first so Rows(0) below is this id's row and not a row left from an earlier
        ' click.
        If ds.Tables.Contains("OldRec") Then ds.Tables("OldRec").Clear()
        ConnectProv.Fill(ds, "OldRec")

        ' A DateTime formats as year-month-day text. A null database value formats as an empty
        ' string.
        Dim xJoinDate = String.Format("{0:yyyy-MM-dd}", ds.Tables("OldRec").Rows(0)("JoinDate"))
        Dim xResignDate As String = String.Format("{0:yyyy-MM-dd}", ds.Tables("OldRec").Rows(0)("ResignDate"))

        ' The insert has no column list, so the eight parameters must follow tblNetworkLog's
        ' column order exactly.
        xInsert = "Insert into tblNetworkLog Values(@id, @network, @join, @resign, @status, @user, @logdate, @action)"

        Dim cmdIns = New SqlCommand(xInsert, conprov)
        cmdIns.Parameters.AddWithValue("@id", xID)
        cmdIns.Parameters.AddWithValue("@network", ds.Tables("OldRec").Rows(0)("FK_tblNetwork"))
        cmdIns.Parameters.AddWithValue("@join", xJoinDate)
        ' A practice that never resigned has no ResignDate, which is logged as null.
        cmdIns.Parameters.AddWithValue("@resign", If(xResignDate = String.Empty, CObj(DBNull.Value), xResignDate))
        cmdIns.Parameters.AddWithValue("@status", ds.Tables("OldRec").Rows(0)("NetworkStatus").ToString)
        cmdIns.Parameters.AddWithValue("@user", ds.Tables("OldRec").Rows(0)("lstNetworkUser").ToString)
        ' The log date is the moment of this change, not any date taken from the record.
        cmdIns.Parameters.AddWithValue("@logdate", String.Format("{0:yyyy-MM-dd}", Now))
        cmdIns.Parameters.AddWithValue("@action", ds.Tables("OldRec").Rows(0)("NetworkAction").ToString)

        ' The connection is opened here once and shared by both commands. The earlier Fill opened
        ' and closed it on its own.
        conprov.Open()
        cmdIns.ExecuteNonQuery()

        ' The literal 'Resign' is the value LoadDisplay and the arrow buttons compare
        ' NetworkStatus against to hide Button1. lstNetworkUser receives the current Windows
        ' account name.
        xUpdate = "Update tblMHCP Set NetworkStatus = 'Resign', ResignDate = @date, NetworkAction = 'Resigned', lstNetworkUser = @user Where id = @id"

        Dim cmd = New SqlCommand(xUpdate, conprov)
        cmd.Parameters.AddWithValue("@date", xDate)
        cmd.Parameters.AddWithValue("@user", Security.Principal.WindowsIdentity.GetCurrent.Name)
        cmd.Parameters.AddWithValue("@id", xID)

        cmd.ExecuteNonQuery()
        conprov.Close()

        MsgBox("The practice was marked as resigned")

        ' Redraws using the practice numbers of the shown row. LoadDisplay goes back to row 0, so
        ' the view returns to the first match even if a later row was resigned.
        LoadDisplay(TextBox2.Text, TextBox3.Text)
    End Sub

    ''' <summary>
    ''' Fills every field for one practice and group practice pair. If the network query returns
    ''' rows, it shows the first row with its address and log history and enables paging and
    ''' Button1. Otherwise it hides the network-only controls and shows the matching tblMHCP row
    ''' from the condbITooth database.
    ''' </summary>
    Private Sub LoadDisplay(xPrac As String, xGrpPrac As String)

        'Get the Network MHCP
        Dim xSQL1 As String = "Select * from tblMHCP Left Outer Join tblNetwork ON  dbo.tblMHCP.fk_tblNetwork = dbo.tblNetwork.id_tblNetwork where nPracNo = @prac and nGrpPracNo = @grpprac"
        Dim xSQL3 As String
        Dim xSQL4 As String
        Dim xSQL5 As String

        ' ds.Clear empties the rows of every table but keeps the tables. Without it, the Fill
        ' calls below would append to the previous practice's rows.
        ds.Clear()

        Dim conprov As SqlConnection = New SqlConnection(My.Settings.conProv)
        Dim ConnectProv As SqlDataAdapter
        ConnectProv = New SqlDataAdapter(xSQL1, conprov)
        ConnectProv.SelectCommand.Parameters.AddWithValue("@prac", xPrac)
        ConnectProv.SelectCommand.Parameters.AddWithValue("@grpprac", xGrpPrac)
        ConnectProv.Fill(ds, "NetworkMHCP")

        ' Any exception in either branch lands in the empty Catch, so the controls keep whatever
        ' was set before the failing line.
        Try
            If ds.Tables("NetworkMHCP").Rows.Count > 0 Then
                Dim xAddr As Integer

                ' Starts the cursor at the first match, which is the row shown below.
                xAllRecords = ds.Tables("NetworkMHCP").Rows.Count
                xCurRecord = 0

                'Fetch the related record in the Address table
                xAddr = CInt(ds.Tables("NetworkMHCP").Rows(0)("FK_AddressId"))
                ' The address id is an Integer from CInt, so the SQL is built by concatenation and
                ' not with a parameter.
                xSQL3 = "Select * from tblAddress where id = " & xAddr

                Dim ConnectAddr As SqlDataAdapter
                ConnectAddr = New SqlDataAdapter(xSQL3, conprov)
                ConnectAddr.Fill(ds, "NetworkAddress")
                ' Set visible here but may be hidden again below if this row is already resigned.
                Button1.Visibility = Windows.Visibility.Visible
                RadioButton2.IsEnabled = True

                ' With more than one match, paging starts at row 0: Left is disabled and Right is
                ' enabled. With exactly one match, both buttons are hidden.
                If ds.Tables("NetworkMHCP").Rows.Count > 1 Then
                    Btn_Left.Visibility = Windows.Visibility.Visible
                    Btn_Left.IsEnabled = False
                    Btn_Right.Visibility = Windows.Visibility.Visible
                    Btn_Right.IsEnabled = True
                Else
                    Btn_Left.Visibility = Windows.Visibility.Hidden
                    Btn_Right.Visibility = Windows.Visibility.Hidden
                End If

                RadioButton2.IsChecked = True

                ' Uses the surname when the practice name is null.
                If IsDBNull(ds.Tables("NetworkMHCP").Rows(0)("tPracticeName")) Then
                    TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("tSurname"))
                Else
                    TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("tPracticeName"))
                End If

                ' CStr throws on a null value, so a null in any of these four columns stops the
                ' method in the Catch. The ToString fields below show an empty string instead.
                TextBox2.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("nPracNo"))
                TextBox3.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("nGrpPracNo"))
                TextBox4.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("nSAMDONo"))
                TextBox5.Text = CStr(ds.Tables("NetworkMHCP").Rows(0)("fk_Values_Dicipline"))
                TextBox6.Text = ds.Tables("NetworkMHCP").Rows(0)("tID").ToString
                TextBox7.Text = ds.Tables("NetworkMHCP").Rows(0)("tProvince").ToString
                TextBox8.Text = ds.Tables("NetworkMHCP").Rows(0)("dRegStartDate").ToString
                TextBox9.Text = ds.Tables("NetworkMHCP").Rows(0)("dSusStartDate").ToString
                TextBox10.Text = ds.Tables("NetworkMHCP").Rows(0)("tStatus").ToString
                TextBox11.Text = ds.Tables("NetworkMHCP").Rows(0)("NetworkStatus").ToString
                TextBox12.Text = (ds.Tables("NetworkMHCP").Rows(0)("txtNetworkName").ToString)
                Label12.Content = "Joined on " & ds.Tables("NetworkMHCP").Rows(0)("JoinDate").ToString
                ' A resigned row can't be resigned again, so its resign date is shown and Button1
                ' is hidden.
                If TextBox11.Text = "Resign" Then
                    Label12.Content = Label12.Content & " and resigned on " & ds.Tables("NetworkMHCP").Rows(0)("ResignDate").ToString
                    Button1.Visibility = Windows.Visibility.Hidden
                Else
                    Button1.Visibility = Windows.Visibility.Visible
                End If

                ' TextBox13 holds the tblMHCP id that Button1, Button2 and the history query below
                ' act on.
                TextBox13.Text = ds.Tables("NetworkMHCP").Rows(0)("id").ToString
                ' Shows JoinDate in dd-MMM-yyyy form. Button2 sends this text back unchanged as
                ' the new join date.
                TextBox14.Text = String.Format("{0:dd-MMM-yyyy}", CDate(ds.Tables("NetworkMHCP").Rows(0)("JoinDate")))

                'Address details.
                Dim xAddress As String
                xAddress = ds.Tables("NetworkAddress").Rows(0)("tPhAd1").ToString
                If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString
                End If
                If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString
                End If
                If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString
                End If

                tblockPhyAd.Text = "Physical Address:" & vbCr & xAddress & vbNewLine & ds.Tables("NetworkAddress").Rows(0)("tPhPosCode").ToString

                'Check movements
                xSQL4 = "Select * from tblNetworkLog where FK_idtblMHCP = @id"

                ' Reuses the first adapter's command and connection, so the earlier @prac and
                ' @grpprac parameters stay attached alongside @id.
                ConnectProv.SelectCommand.CommandText = xSQL4
                ConnectProv.SelectCommand.Parameters.AddWithValue("@id", TextBox13.Text)

                ConnectProv.Fill(ds, "History")

                ' The history tab is shown only when at least one log row exists for this id.
                If ds.Tables("History").Rows.Count = 0 Then
                    tabHistory.Visibility = Windows.Visibility.Hidden
                Else
                    tabHistory.Visibility = Windows.Visibility.Visible
                    DataGrid1.DataContext = ds.Tables("History").DefaultView
                    ' These column indexes assume tblNetworkLog's column order: the first two
                    ' columns are hidden and the third is relabelled as the network code.
                    DataGrid1.Columns(0).Visibility = Windows.Visibility.Hidden
                    DataGrid1.Columns(1).Visibility = Windows.Visibility.Hidden
                    DataGrid1.Columns(2).Header = "Network Code"
                End If
            Else
                ' No network record: the resign, paging and network controls are turned off before
                ' the second database is queried.
                Btn_Left.Visibility = Windows.Visibility.Hidden
                Btn_Right.Visibility = Windows.Visibility.Hidden
                Button1.Visibility = Windows.Visibility.Hidden
                RadioButton2.IsEnabled = False
                tabHistory.Visibility = Windows.Visibility.Hidden

                ' Same table name and filter as the network query, but run against the condbITooth
                ' connection.
                Dim xSQLBHF As String = "Select * from tblMHCP where nPracNo = @prac and nGrpPracNo = @grpprac"
                Dim conBHF As SqlConnection = New SqlConnection(My.Settings.condbITooth)
                Dim ConnectBHF As SqlDataAdapter
                ConnectBHF = New SqlDataAdapter(xSQLBHF, conBHF)
                ConnectBHF.SelectCommand.Parameters.AddWithValue("@prac", xPrac)
                ConnectBHF.SelectCommand.Parameters.AddWithValue("@grpprac", xGrpPrac)
                ConnectBHF.Fill(ds, "BHFMHCP")

                Dim xAddr As Integer

                'Fetch the related record in the Address table
                xAddr = CInt(ds.Tables("BHFMHCP").Rows(0)("FK_AddressId"))
                xSQL5 = "Select * from tblAddress where id = " & xAddr

                Dim ConnectAddBHF As SqlDataAdapter
                ConnectAddBHF = New SqlDataAdapter(xSQL5, conBHF)
                ConnectAddBHF.Fill(ds, "BHFAddress")

                If IsDBNull(ds.Tables("BHFMHCP").Rows(0)("tPracticeName")) Then
                    TextBox1.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("tSurname"))
                Else
                    TextBox1.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("tPracticeName"))
                End If
                ' RadioButton1 marks a non-network record, while RadioButton2 marks the network
                ' path.
                RadioButton1.IsChecked = True
                TextBox2.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("nPracNo"))
                TextBox3.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("nGrpPracNo"))
                TextBox4.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("nSAMDONo"))
                TextBox5.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("fk_Values_Dicipline"))
                TextBox6.Text = ds.Tables("BHFMHCP").Rows(0)("tID").ToString
                TextBox7.Text = ds.Tables("BHFMHCP").Rows(0)("tProvince").ToString
                ' In this branch dRegStartDate goes through CStr, so a null value here also ends
                ' in the Catch.
                TextBox8.Text = CStr(ds.Tables("BHFMHCP").Rows(0)("dRegStartDate"))
                TextBox9.Text = ds.Tables("BHFMHCP").Rows(0)("dSusStartDate").ToString
                TextBox10.Text = ds.Tables("BHFMHCP").Rows(0)("tStatus").ToString

                ' The network status box and its label have no meaning for a non-network
                ' practitioner, so both are hidden.
                Label12.Content = "Non network practitioner"
                Label11.Visibility = Windows.Visibility.Hidden
                TextBox11.Visibility = Windows.Visibility.Hidden

                Dim xAddress As String
                xAddress = ds.Tables("BHFAddress").Rows(0)("tPhAd1").ToString
                If Len(ds.Tables("BHFAddress").Rows(0)("tPhAd2").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("BHFAddress").Rows(0)("tPhAd2").ToString
                End If
                If Len(ds.Tables("BHFAddress").Rows(0)("tPhAd3").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("BHFAddress").Rows(0)("tPhAd3").ToString
                End If
                If Len(ds.Tables("BHFAddress").Rows(0)("tPhAd4").ToString) > 0 Then
                    xAddress = xAddress & vbCr & ds.Tables("BHFAddress").Rows(0)("tPhAd4").ToString
                End If

                ' Appends to the text block's current content instead of replacing it with a
                ' "Physical Address:" heading.
                tblockPhyAd.Text = tblockPhyAd.Text & vbCr & xAddress & vbNewLine & ds.Tables("BHFAddress").Rows(0)("tPhPosCode").ToString
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the next NetworkMHCP row. The Try also detects the end of the list: with 3 rows and
    ''' xCurRecord = 2, Rows(3) throws, Right is disabled and nothing else changes. Reaching the
    ''' last row doesn't disable Right by itself; the next click does.
    ''' </summary>
    Private Sub Btn_Right_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Right.Click
        Dim xNextRec As Integer = xCurRecord + 1
        Dim xAddress As String

        ' Moving forward means a previous row exists, so Left can be used again.
        Btn_Left.IsEnabled = True

        Dim xAddr As Integer
        Dim xSQL3 As String

        Try
            xAddr = CInt(ds.Tables("NetworkMHCP").Rows(xNextRec)("FK_AddressId"))
            xSQL3 = "Select * from tblAddress where id = " & xAddr

            Dim conprov As SqlConnection = New SqlConnection(My.Settings.conProv)

            Dim ConnectAddr As SqlDataAdapter
            ConnectAddr = New SqlDataAdapter(xSQL3, conprov)
            ' Clears the old address so Rows(0) below reads the address of the row being shown.
            If ds.Tables.Contains("NetworkAddress") Then ds.Tables("NetworkAddress").Clear()
            ConnectAddr.Fill(ds, "NetworkAddress")
        Catch ex As Exception
            Btn_Right.IsEnabled = False
            Exit Sub
        End Try

        RadioButton2.IsChecked = True

        If IsDBNull(ds.Tables("NetworkMHCP").Rows(xNextRec)("tPracticeName")) Then
            TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("tSurname"))
        Else
            TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("tPracticeName"))
        End If

        TextBox2.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nPracNo"))
        TextBox3.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nGrpPracNo"))
        TextBox4.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nSAMDONo"))
        TextBox5.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("fk_Values_Dicipline"))
        TextBox6.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tID").ToString
        TextBox7.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tProvince").ToString
        TextBox8.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("dRegStartDate").ToString
        TextBox9.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("dSusStartDate").ToString
        TextBox10.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tStatus").ToString
        TextBox11.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("NetworkStatus").ToString
        TextBox12.Text = (ds.Tables("NetworkMHCP").Rows(xNextRec)("txtNetworkName").ToString)

        Label12.Content = "Joined on " & ds.Tables("NetworkMHCP").Rows(xNextRec)("JoinDate").ToString
        If TextBox11.Text = "Resign" Then
            Label12.Content = Label12.Content & " and resigned on " & ds.Tables("NetworkMHCP").Rows(xNextRec)("ResignDate").ToString
            Button1.Visibility = Windows.Visibility.Hidden
        Else
            Button1.Visibility = Windows.Visibility.Visible
        End If

        TextBox13.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("id").ToString
        TextBox14.Text = String.Format("{0:dd-MMM-yyyy}", CDate(ds.Tables("NetworkMHCP").Rows(xNextRec)("JoinDate")))

        'Address details.

        xAddress = ds.Tables("NetworkAddress").Rows(0)("tPhAd1").ToString
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString
        End If
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString
        End If
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString
        End If

        tblockPhyAd.Text = "Physical Address:" & vbCr & xAddress & vbNewLine & ds.Tables("NetworkAddress").Rows(0)("tPhPosCode").ToString

        ' Advanced only after the whole row has been drawn. A failed fetch returns early and
        ' leaves the cursor where it was.
        xCurRecord = xCurRecord + 1

        If xNextRec = xCurRecord Then
        End If

    End Sub

    ''' <summary>
    ''' Mirror of Btn_Right_Click going backward. At row 0, Rows(-1) throws, Left is disabled and
    ''' the cursor stays at 0. Arriving at row 0 doesn't disable Left by itself.
    ''' </summary>
    Private Sub Btn_Left_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Left.Click
        Dim xNextRec As Integer = xCurRecord - 1
        Dim xAddress As String

        ' Stepping back means a following row exists, so Right is re-enabled.
        Btn_Right.IsEnabled = True

        Dim xAddr As Integer
        Dim xSQL3 As String

        Try
            xAddr = CInt(ds.Tables("NetworkMHCP").Rows(xNextRec)("FK_AddressId"))
            xSQL3 = "Select * from tblAddress where id = " & xAddr

            Dim conprov As SqlConnection = New SqlConnection(My.Settings.conProv)

            Dim ConnectAddr As SqlDataAdapter
            ConnectAddr = New SqlDataAdapter(xSQL3, conprov)
            ' Cleared for the same reason as in Btn_Right_Click, so Rows(0) is the new row's
            ' address.
            If ds.Tables.Contains("NetworkAddress") Then ds.Tables("NetworkAddress").Clear()
            ConnectAddr.Fill(ds, "NetworkAddress")
        Catch ex As Exception
            Btn_Left.IsEnabled = False
            Exit Sub
        End Try

        RadioButton2.IsChecked = True

        If IsDBNull(ds.Tables("NetworkMHCP").Rows(xNextRec)("tPracticeName")) Then
            TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("tSurname"))
        Else
            TextBox1.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("tPracticeName"))
        End If

        TextBox2.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nPracNo"))
        TextBox3.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nGrpPracNo"))
        TextBox4.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("nSAMDONo"))
        TextBox5.Text = CStr(ds.Tables("NetworkMHCP").Rows(xNextRec)("fk_Values_Dicipline"))
        TextBox6.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tID").ToString
        TextBox7.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tProvince").ToString
        TextBox8.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("dRegStartDate").ToString
        TextBox9.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("dSusStartDate").ToString
        TextBox10.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("tStatus").ToString
        TextBox11.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("NetworkStatus").ToString
        TextBox12.Text = (ds.Tables("NetworkMHCP").Rows(xNextRec)("txtNetworkName").ToString)

        Label12.Content = "Joined on " & ds.Tables("NetworkMHCP").Rows(xNextRec)("JoinDate").ToString
        If TextBox11.Text = "Resign" Then
            Label12.Content = Label12.Content & " and resigned on " & ds.Tables("NetworkMHCP").Rows(xNextRec)("ResignDate").ToString
            Button1.Visibility = Windows.Visibility.Hidden
        Else
            Button1.Visibility = Windows.Visibility.Visible
        End If

        TextBox13.Text = ds.Tables("NetworkMHCP").Rows(xNextRec)("id").ToString
        TextBox14.Text = String.Format("{0:dd-MMM-yyyy}", CDate(ds.Tables("NetworkMHCP").Rows(xNextRec)("JoinDate")))

        'Address details.

        xAddress = ds.Tables("NetworkAddress").Rows(0)("tPhAd1").ToString
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd2").ToString
        End If
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd3").ToString
        End If
        If Len(ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString) > 0 Then
            xAddress = xAddress & vbCr & ds.Tables("NetworkAddress").Rows(0)("tPhAd4").ToString
        End If

        tblockPhyAd.Text = "Physical Address:" & vbCr & xAddress & vbNewLine & ds.Tables("NetworkAddress").Rows(0)("tPhPosCode").ToString

        ' Moved only after the row has been displayed successfully.
        xCurRecord = xCurRecord - 1

    End Sub

    ''' <summary>
    ''' Changes the join date of the record in TextBox13 using the same steps as Button1_Click: read
    ''' the current row, log it, then update it. Unlike that handler, failures are caught and
    ''' reported, and the display isn't reloaded afterward.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As RoutedEventArgs) Handles Button2.Click
        Dim xUpdate As String
        Dim xInsert As String
        Dim xID As String = TextBox13.Text
        Dim xSQL As String = "Select id, [FK_tblNetwork],[JoinDate],[ResignDate],[NetworkStatus],[lstNetworkUser],[NetworkAction] from tblMHCP where id = @id"

        Dim conprov As SqlConnection = New SqlConnection(My.Settings.conProv)
        Try
            Dim ConnectProv As SqlDataAdapter
            ConnectProv = New SqlDataAdapter(xSQL, conprov)
            ConnectProv.SelectCommand.Parameters.AddWithValue("@id", xID)
            ' Clears OldRec so Rows(0) is this id's row and not one kept from an earlier resign or
            ' date change.
            If ds.Tables.Contains("OldRec") Then ds.Tables("OldRec").Clear()
            ConnectProv.Fill(ds, "OldRec")

            Dim xJoinDate = String.Format("{0:yyyy-MM-dd}", ds.Tables("OldRec").Rows(0)("JoinDate"))
            Dim xResignDate As String = String.Format("{0:yyyy-MM-dd}", ds.Tables("OldRec").Rows(0)("ResignDate"))

            ' Same column-order rule as the resign log. The logged values are the ones in place
            ' before the join date changes.
            xInsert = "Insert into tblNetworkLog Values(@id, @network, @join, @resign, @status, @user, @logdate, @action)"

            Dim cmdIns = New SqlCommand(xInsert, conprov)
            cmdIns.Parameters.AddWithValue("@id", xID)
            cmdIns.Parameters.AddWithValue("@network", ds.Tables("OldRec").Rows(0)("FK_tblNetwork"))
            cmdIns.Parameters.AddWithValue("@join", xJoinDate)
            cmdIns.Parameters.AddWithValue("@resign", If(xResignDate = String.Empty, CObj(DBNull.Value), xResignDate))
            cmdIns.Parameters.AddWithValue("@status", ds.Tables("OldRec").Rows(0)("NetworkStatus").ToString)
            cmdIns.Parameters.AddWithValue("@user", ds.Tables("OldRec").Rows(0)("lstNetworkUser").ToString)
            cmdIns.Parameters.AddWithValue("@logdate", String.Format("{0:yyyy-MM-dd}", Now))
            cmdIns.Parameters.AddWithValue("@action", ds.Tables("OldRec").Rows(0)("NetworkAction").ToString)

            conprov.Open()
            cmdIns.ExecuteNonQuery()

            ' Only JoinDate, NetworkAction and lstNetworkUser change; NetworkStatus and ResignDate
            ' keep their values.
            xUpdate = "Update tblMHCP Set JoinDate = @joindate, NetworkAction = 'JoinDate Chd', lstNetworkUser = @user Where id = @id"

            Dim cmd = New SqlCommand(xUpdate, conprov)
            ' The text goes in as typed, for example the dd-MMM-yyyy form LoadDisplay wrote if the
            ' user didn't edit it.
            cmd.Parameters.AddWithValue("@joindate", TextBox14.Text)
            cmd.Parameters.AddWithValue("@user", Security.Principal.WindowsIdentity.GetCurrent.Name)
            cmd.Parameters.AddWithValue("@id", xID)

            cmd.ExecuteNonQuery()
            conprov.Close()

            MsgBox("Record is updated")
        Catch ex As Exception
            ' The connection may have been opened before the failure. SqlConnection.Close can be
            ' called on an already closed connection without error.
            conprov.Close()
            MsgBox("Could not update the Join date because " & vbNewLine & ex.Message)
        End Try

    End Sub

End Class
