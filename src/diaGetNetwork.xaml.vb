' Shows every tblNetwork row in ComboBox1 on load and reports the user's choice of OK or cancel
' through DialogResult.
Imports System.Data.SqlClient
Imports System.Windows

''' <summary>
''' Interaction logic for diaGetNetwork.xaml
''' </summary>
Partial Public Class diaGetNetwork
    Private Sub diaGetNetwork_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim sqlq As String = "Select * from tblNetwork"
        Dim con As New SqlConnection(My.Settings.conProv)
        Dim ds As New DataSet
        Dim adp As New SqlDataAdapter(sqlq, con)
        ' Fill opens and closes the connection itself.
        adp.Fill(ds, "tblNetwork")
        ComboBox1.DataContext = ds.Tables(0)
        ' Column order matters: the first column supplies the selected value, the second the shown
        ' text.
        ComboBox1.SelectedValuePath = ds.Tables(0).Columns(0).ToString
        ComboBox1.DisplayMemberPath = ds.Tables(0).Columns(1).ToString
    End Sub
#Region " Buttons "
    Private Sub Button1_Click(sender As Object, e As RoutedEventArgs) Handles Button1.Click
        ' ShowDialog returns this value to the caller.
        Me.DialogResult = True
        Me.Close()
    End Sub
    Private Sub Button2_Click(sender As Object, e As RoutedEventArgs) Handles Button2.Click
        Me.DialogResult = False
        Me.Close()
    End Sub
#End Region

End Class
