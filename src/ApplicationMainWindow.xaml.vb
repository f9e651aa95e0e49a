Imports System
Imports System.Windows
Imports System.Windows.Automation
Imports System.Windows.Controls
Imports System.Windows.Ink

Partial Public Class MainWindow

    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        Dim IsDebug As Boolean = False
        Dim VersionDes As String = Me.Title.ToString


        ' CurrentDeployment exists only for a ClickOnce-launched app, so running a plain build
        ' outside a debugger fails here.
        If (System.Diagnostics.Debugger.IsAttached = False) Then

            VersionDes = " Version - " & System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString

            IsDebug = False
        Else
            VersionDes = "In Debug Mode"
            IsDebug = True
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


    Private Sub tbBtn_Doctors_Click(sender As Object, e As RoutedEventArgs) Handles tbBtn_Doctors.Click
        Me.txtDescription.Text = "Health Care Provider Manager"

        Dim dectorInfo As New iProvNet.w_SearchandShow
        ' Show is modeless, so every click opens another independent search window.
        dectorInfo.Show()

    End Sub

#End Region
    ''''''''''''' Tool Bar Event END  '''''''''''''

   
End Class
