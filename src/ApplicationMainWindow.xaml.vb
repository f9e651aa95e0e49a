Imports System
Imports System.Windows
Imports System.Windows.Automation
Imports System.Windows.Controls
Imports System.Windows.Ink

Partial Public Class MainWindow

    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Dim VersionDes As String = Me.Title


        ' CurrentDeployment exists only for a ClickOnce-launched app, so a plain build takes the
        ' version of its own assembly.
        If (System.Diagnostics.Debugger.IsAttached = False) Then

            If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
                VersionDes = " Version - " & System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
            Else
                VersionDes = " Version - " & CType(Application.Current, Application).Info.Version.ToString
            End If
        Else
            VersionDes = "In Debug Mode"
        End If

        Me.Title = "iProvNet - Version " & VersionDes

    End Sub

    ''''''''''''' Tool Bar Event START  '''''''''''''
#Region "          Tool Bar Event START          "

    Private Sub tbBtn_Network_Click(sender As Object, e As RoutedEventArgs) Handles tbBtn_Network.Click

        Me.txtDescription.Text = "Network Manager"
        Me.NaviButton0.Visibility = Windows.Visibility.Visible
        Me.NaviButton0.Content = "Add a new record"
        ' Each click builds a new page, so entered data is not kept between visits.
        Me._mainFrame.Navigate(New pg_Network())
    End Sub

    Private Sub NaviButton0_Click(sender As Object, e As RoutedEventArgs) Handles NaviButton0.Click
        ' The Network button puts a pg_Network in the frame before it shows this button.
        Dim xNetworkPage As pg_Network = TryCast(Me._mainFrame.Content, pg_Network)
        If xNetworkPage IsNot Nothing Then xNetworkPage.SaveNetwork()
    End Sub


    Private Sub tbBtn_Doctors_Click(sender As Object, e As RoutedEventArgs) Handles tbBtn_Doctors.Click
        Me.txtDescription.Text = "Health Care Provider Manager"

        Dim dectorInfo As New iProvNet.w_SearchandShow
        ' Show is modeless, so every click opens another independent search window.
        dectorInfo.Show()

    End Sub

#End Region
    ''''''''''''' Tool Bar Event END  '''''''''''''

   
End Class
