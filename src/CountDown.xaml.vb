' A window that can be dragged with the mouse, blinks a label while the stored "Stato Attivazione"
' setting is not true, and pushes its own state back onto checkboxes of the application's main
' window. On load it hooks the timer's Tick and either starts a 10-second timer or hides the label
' for good. Escape and resizing only change main-window controls, which are found by name.
Imports System.Windows.Media.Animation
Imports WpfScreenHelper

Public Class CountDown
    Dim Conteggio As Integer = 0
    Property Timer As New Threading.DispatcherTimer
    Private Sub Timer_Tick(sender As Object, e As EventArgs)
        Conteggio += 1
        ' Even counts show the label and odd counts hide it, so the first tick (count 1) hides it
        ' and the label then flips every 10 seconds.
        If Conteggio Mod 2 = 0 Then
            Lbl_Attivato.Visibility = Visibility.Visible
        Else
            Lbl_Attivato.Visibility = Visibility.Hidden
        End If

    End Sub
    Private Sub CountDown_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Key = Key.Escape Then
            ' FindName returns Object, so isChecked is bound late: a renamed or missing control
            ' fails only at run time.
            Windows.Application.Current.MainWindow.FindName("Toggle_Timer").isChecked = False
        End If
    End Sub
    Private Sub CountDown_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs) Handles Me.MouseLeftButtonDown
        Me.DragMove()
    End Sub
    Private Sub CountDown_SizeChanged(sender As Object, e As SizeChangedEventArgs) Handles Me.SizeChanged
        Dim V As New Point(Me.Left, Me.Top)

        ' Full screen is reported only when both width and height reach the bounds of the screen
        ' holding the top-left corner. Or is not short-circuit, so both sides always run.
        If Me.Width < WpfScreenHelper.Screen.FromPoint(V).Bounds.Width Or Me.Height < WpfScreenHelper.Screen.FromPoint(V).Bounds.Height Then
            Windows.Application.Current.MainWindow.FindName("CheckBox_FullScreen").isChecked = False
        Else
            Windows.Application.Current.MainWindow.FindName("CheckBox_FullScreen").isChecked = True
        End If
    End Sub
    Private Sub CountDown_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        AddHandler Timer.Tick, AddressOf Timer_Tick
        Me.Timer.Interval = New TimeSpan(0, 0, 10)
        ' A stored value that CBool cannot parse throws here.
        If Not CBool(GetSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "False")) Then
            Me.Timer.Start()
        Else
            Me.Timer.Stop()
            Lbl_Attivato.Visibility = Visibility.Hidden
        End If
    End Sub
End Class
