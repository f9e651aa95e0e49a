Imports System.Data.SqlClient
Imports System.Windows

''' <summary>
''' Interaction logic for pg_Network.xaml. Lists the networks in tblNetwork on the conProv
''' database and adds new ones.
''' </summary>
Partial Public Class pg_Network
    Private Sub pg_Network_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        LoadNetworks()
    End Sub

    Private Sub LoadNetworks()
        Dim sqlq As String = "Select * from tblNetwork"
        Dim con As New SqlConnection(My.Settings.conProv)
        Dim ds As New DataSet
        Dim adp As New SqlDataAdapter(sqlq, con)
        ' Fill opens and closes the connection itself.
        adp.Fill(ds, "tblNetwork")
        ' The XAML binds ItemsSource to this DataContext.
        DataGrid1.DataContext = ds.Tables(0)
    End Sub

    ''' <summary>
    ''' Saves the typed name as a new tblNetwork row, whose id is the table's identity, then
    ''' clears the box and reloads the grid.
    ''' </summary>
    Public Sub SaveNetwork()
        If String.IsNullOrEmpty(txtNetworkName.Text) = True Then
            MsgBox("Please enter a name for the new network")
            Exit Sub
        End If

        Dim con As New SqlConnection(My.Settings.conProv)
        Dim cmd As New SqlCommand("Insert into tblNetwork (txtNetworkName) Values (@txtNetworkName)", con)
        cmd.Parameters.AddWithValue("@txtNetworkName", txtNetworkName.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        txtNetworkName.Text = String.Empty
        LoadNetworks()
    End Sub
End Class
