' Runs a countdown for a list of timed speaker slots grouped into events, and shows it both in a
' preview inside this window and in a separate CountDown window placed on a chosen screen. Events
' and timers live in a ConfigDataSet that table adapters fill. The event combo decides which
' timers fill the grid, and Start reads the selected grid row into the shared second counters
' Durata, Crescente and Attuale. A one-second DispatcherTimer advances those counters and redraws
' both displays through AvanzamentoAnteprima and AvanzamentoTimer, while DisegnaAnteprima and
' DisegnaTimer reapply colours and label visibility. Layout, colours and display choices are kept
' with SaveSetting/GetSetting, and an activation web service checks the licence when the window
' loads.
Imports System.Security.Permissions
Imports System.Windows.Threading
Imports System.Windows.Media.Imaging
Imports System.Windows.Controls
Imports System.Windows.Media
Imports Infragistics.Windows.Editors
Imports Infragistics.Windows.Ribbon
Imports Microsoft.VisualBasic
Imports System.Windows
Imports WpfScreenHelper

Class MainWindow

    ''' <summary>
    ''' Created once with the form and reused. Toggling only shows and hides it, so its position and
    ''' size carry over between toggles, and DisegnaTimer can test IsLoaded on it.
    ''' </summary>
    Dim CountDownWindow As New CountDown
    ''' <summary>
    ''' Green and red separator images; the colour that TimerCorrente_Tick picks on each tick
    ''' decides which one is shown.
    ''' </summary>
    Dim VerdeV As New BitmapImage(New System.Uri("pack://application:,,,/Resources/Segmenti_Seg_Verde_V.png"))
    Dim RossoV As New BitmapImage(New System.Uri("pack://application:,,,/Resources/Segmenti_Seg_Rosso_V.png"))

    ''' <summary>
    ''' Mirrors the licence state shown in Lbl_Attivazione_Status. It is set at load, by
    ''' NuovaAttivazione and by VerificaAttivazione.
    ''' </summary>
    Dim StatoAttivazione As Boolean
    ''' <summary>
    ''' Countdown state in whole seconds: Durata is the length of the current run, Crescente the
    ''' seconds elapsed in it, and Attuale the seconds left, kept as Durata - Crescente. For a 1:30
    ''' slot Durata is 90, and after 10 ticks Crescente is 10 and Attuale is 80.
    ''' </summary>
    Dim Durata As Integer
    Dim Attuale As Integer
    Dim Crescente As Integer
    ''' <summary>
    ''' Seconds left at the moment of pausing; TimerStartFromPause turns this into the new Durata.
    ''' </summary>
    Dim Pausa As Integer
    ''' <summary>
    ''' True between Pause and the next Start or Stop. It makes Btn_Start_Checked resume the run
    ''' instead of reading a new grid row.
    ''' </summary>
    Dim InPausa As Boolean
    ''' <summary>
    ''' Length of the current run as a TimeSpan, added to Now to show the expected end time.
    ''' </summary>
    Dim FinePrevista As New TimeSpan(0, 0, 0)

    ''' <summary>
    ''' Ticks every second once MainWindow_Loaded has set its interval and attached
    ''' TimerCorrente_Tick; Start, Pause and Stop only start and stop it.
    ''' </summary>
    Public Property TimerCorrente As New System.Windows.Threading.DispatcherTimer
    ''' <summary>
    ''' Ends the run: stops ticking, returns the run buttons to the idle pattern with only Start
    ''' usable, clears the pause flag and unlocks the editing controls. Durata and Attuale are left
    ''' as they are, so the displays keep the last value until a new Start reads the selected row
    ''' afresh.
    ''' </summary>
    Sub TimerStop()
        Me.TimerCorrente.Stop()
        Me.Btn_Start.IsEnabled = True
        Me.Btn_Start.IsChecked = False
        Me.Btn_Pause.IsEnabled = False
        Me.Btn_Pause.IsChecked = False
        Me.Btn_Stop.IsChecked = False
        Me.Btn_Stop.IsEnabled = False
        Me.InPausa = False
        ControlliAbilitati(True)
    End Sub
    ''' <summary>
    ''' Stores the seconds still to run and stops ticking without resetting the counters, so both
    ''' displays keep showing the paused value. Example: a 300 s run paused after 120 ticks stores
    ''' Pausa = 180.
    ''' </summary>
    Sub TimerPause()
        Me.Pausa = Durata - Crescente
        Me.TimerCorrente.Stop()
    End Sub
    ''' <summary>
    ''' Resumes by starting a fresh run of Pausa seconds. Durata becomes the remainder and Crescente
    ''' restarts at 0, so Attuale, which already equals that remainder from the last tick, continues
    ''' without a jump. With Pausa 180 the end label becomes now plus three minutes.
    ''' </summary>
    Sub TimerStartFromPause()
        Me.Durata = Pausa
        Me.Crescente = 0
        Me.FinePrevista = New TimeSpan(0, 0, Durata)
        ' Hours are not padded and minutes are padded to two digits, e.g. 9:05.
        Me.Lbl_OraFine.Content = (Now.Add(FinePrevista)).Hour.ToString & ":" & (Now.Add(FinePrevista)).Minute.ToString("00")
        Me.TimerCorrente.Start()
    End Sub

#Region "MainWindow"

    ''' <summary>
    ''' Asks for confirmation, then saves the display settings to the VB settings store under the
    ''' product name and ends the process with End. End stops at once, without the window's normal
    ''' closing events. Choosing Cancel does nothing.
    ''' </summary>
    Private Sub Btn_Exit_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Exit.Click
        Dim Result As MsgBoxResult

        Result = MsgBox("Si desidera davvero uscire?", vbOKCancel)
        If Result = MsgBoxResult.Ok Then
            ' IsChecked.Value needs a non-Nothing state; two-state checkboxes always have one.
            SaveSetting(My.Application.Info.ProductName, "Settings", "FullScreen", Me.CheckBox_FullScreen.IsChecked.Value)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Screen", Me.DropDown_Screens.SelectedIndex)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Show_Inizio", Me.ChkBox_Show_Inizio.IsChecked.Value)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Show_Current", Me.ChkBox_Show_Current.IsChecked.Value)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Show_Fine", Me.ChkBox_Show_Fine.IsChecked.Value)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Show_Relatore_Attuale", Me.ChkBox_Show_Relatore_Attuale.IsChecked.Value)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Show_Relatore_Successivo", Me.ChkBox_Show_Relatore_Successivo.IsChecked.Value)
            ' Colours are saved with Color.ToString, which gives a #AARRGGBB string that
            ' MainWindow_Loaded reads back through ColorConverter.
            SaveSetting(My.Application.Info.ProductName, "Settings", "UI_Color", Me.UI_Color.SelectedColor.Value.ToString)
            SaveSetting(My.Application.Info.ProductName, "Settings", "UI_Color_Text", Me.UI_Color_Text.SelectedColor.Value.ToString)
            End
        Else
        End If
    End Sub

    ''' <summary>
    ''' Shows the CountDown window on the screen chosen in DropDown_Screens. The window either
    ''' covers that screen's bounds or uses the saved size and offset. It is then painted, and the
    ''' screen and full-screen choices are locked while it is visible.
    ''' </summary>
    Private Sub Toggle_Timer_Checked(sender As Object, e As RoutedEventArgs) Handles Toggle_Timer.Checked
        Dim ScreenID As Integer
        Dim LeftPos As Integer
        Dim TopPos As Integer
        Dim Ancora As Boolean

        ScreenID = Me.DropDown_Screens.SelectedIndex
        ' The saved x and y are offsets from the screen's top-left corner, as written by
        ' Toggle_Timer_Unchecked; GetSetting returns text, which is converted implicitly when
        ' added. Example: a second screen at X 1920 with a saved x of 100 gives Left 2020.
        ' ScreenID must be a valid index into AllScreens.
        LeftPos = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.X + GetSetting(My.Application.Info.ProductName, "Settings", "x", "0")
        TopPos = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.Y + GetSetting(My.Application.Info.ProductName, "Settings", "y", "0")

        ' An indeterminate checkbox counts as not full screen.
        Ancora = Me.CheckBox_FullScreen.IsChecked.GetValueOrDefault()
        If Ancora = True Then
            Me.CountDownWindow.Width = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.Width
            Me.CountDownWindow.Left = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.Left
            Me.CountDownWindow.Height = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.Height
            Me.CountDownWindow.Top = System.Windows.Forms.Screen.AllScreens(ScreenID).Bounds.Top
        Else
            ' The defaults of 400 by 225 apply until a windowed size has been saved.
            Me.CountDownWindow.Width = GetSetting(My.Application.Info.ProductName, "Settings", "Width", "400")
            Me.CountDownWindow.Height = GetSetting(My.Application.Info.ProductName, "Settings", "Height", "225")
            Me.CountDownWindow.Top = TopPos
            Me.CountDownWindow.Left = LeftPos
        End If

        ' Colours are also set here because DisegnaTimer does nothing while the window is not
        ' loaded, which is the case before its first Show.
        Me.CountDownWindow.Background = New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color.SelectedColor.Value.ToString))
        Me.CountDownWindow.BorderBrush = New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color.SelectedColor.Value.ToString))
        Me.CountDownWindow.Show()

        ' Copies colours, visibility and label texts into the newly shown window.
        DisegnaTimer()
        Me.CheckBox_FullScreen.IsEnabled = False
        Me.DropDown_Screens.IsEnabled = False
    End Sub

    ''' <summary>
    ''' Hides the CountDown window. When the window is smaller than its screen, it first stores the
    ''' window's offset from that screen and its size, so the next windowed show restores them.
    ''' </summary>
    Private Sub Toggle_Timer_Unchecked(sender As Object, e As RoutedEventArgs) Handles Toggle_Timer.Unchecked
        Dim Location As Point
        Dim ActualLeft As Integer
        Dim ActualTop As Integer

        ' The window's top-left point decides which screen it is on. Offsets are therefore
        ' relative to the screen it was dragged to, which may not be the one chosen in the
        ' dropdown.
        Location = New Point(CountDownWindow.Left, CountDownWindow.Top)
        ActualLeft = Me.CountDownWindow.Left - Screen.FromPoint(Location).Bounds.X
        ActualTop = Me.CountDownWindow.Top - Screen.FromPoint(Location).Bounds.Y

        ' A window that fills its screen in both dimensions, as the full-screen layout does, is
        ' not saved, so the windowed geometry survives. Example: on a 1920x1080 screen a 1920x1080
        ' window is skipped, while a 1920x600 one is saved.
        If Me.CountDownWindow.Width < Screen.FromPoint(Location).Bounds.Width Or Me.CountDownWindow.Height < Screen.FromPoint(Location).Bounds.Height Then
            SaveSetting(My.Application.Info.ProductName, "Settings", "x", ActualLeft)
            SaveSetting(My.Application.Info.ProductName, "Settings", "y", ActualTop)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Width", Me.CountDownWindow.Width)
            SaveSetting(My.Application.Info.ProductName, "Settings", "Height", Me.CountDownWindow.Height)
        End If

        ' Hide keeps the window object loaded, so later DisegnaTimer and AvanzamentoTimer calls
        ' keep updating it while it is hidden.
        Me.CountDownWindow.Hide()
        Me.CheckBox_FullScreen.IsEnabled = True
        Me.DropDown_Screens.IsEnabled = True
    End Sub
#End Region


    ''' <summary>
    ''' Sets up the form: lists screens, runs the first-launch or weekly licence check, restores
    ''' saved settings, attaches the tick handler, paints the preview and fills the event and timer
    ''' tables.
    ''' </summary>
    Private Sub MainWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
        Dim Screen As System.Windows.Forms.Screen
        Dim ColorConverter As New System.Windows.Media.ColorConverter
        Dim Result As Integer

        ' Screen device names are listed in AllScreens order, so an index in the list is also an
        ' index into AllScreens, which Toggle_Timer_Checked relies on.
        Me.DropDownScreen_Provider.Items.Clear()

        For Each Screen In System.Windows.Forms.Screen.AllScreens
            Me.DropDownScreen_Provider.Items.Add(Screen.DeviceName)
        Next

        ' The setting is text, and comparing it with True converts it. The default "True" on a
        ' fresh install therefore takes the first-launch branch, and the branch then stores
        ' "False" so it runs once.
        Dim Boh = GetSetting(My.Application.Info.ProductName, "Settings", "FirstLaunch", "True")
        If Boh = True Then
            MsgBox("Questo è il primo avvio del programma, se si è già provveduto ad acquistare una licenza, è possibile attivarla nella sezione ""?"" del menu", MsgBoxStyle.Information, "Primo Avvio")
            ' The generated identifier is stored under UUID and later sent to the activation
            ' service.
            Dim UUID = Gestione.GetUUID.ToString
            SaveSetting(My.Application.Info.ProductName, "Settings", "FirstLaunch", "False")
            SaveSetting(My.Application.Info.ProductName, "Settings", "UUID", UUID)

            Lbl_Attivazione_Status.Content = "NON ATTIVO"
            StatoAttivazione = False
            SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "False")
        Else
            'VERIFICA SETTIMANALE
            Dim LastWeek As Integer = GetSetting(My.Application.Info.ProductName, "Settings", "WeekAttivazione", "0")
            ' Week number taken from the day of year, rounded by CType, plus 1. Example: day 10
            ' gives 10/7 = 1.43, rounded to 1, so week 2; day 4 gives 0.57, rounded to 1, also
            ' week 2. If the stored week differs, a fresh online check runs.
            Dim CurrentWeek = CType(Now.DayOfYear / 7, Integer) + 1
            If LastWeek <> CurrentWeek Then
                VerificaAttivazione()
            Else
                ' Within the same week a stored True is reused without going online, while a
                ' stored False is checked again on every launch.
                If CType(GetSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "False"), Boolean) = True Then
                    Lbl_Attivazione_Status.Content = "ATTIVATO"
                    StatoAttivazione = True
                Else
                    VerificaAttivazione()
                End If
            End If
        End If

        ' Txt_Red holds the red threshold in minutes, with a default of 1.
        Me.CheckBox_FullScreen.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "FullScreen", "False"), Boolean)
        Me.Txt_Red.Text = CType(GetSetting(My.Application.Info.ProductName, "Settings", "MinutiRosso", "1"), Integer)

        Me.ChkBox_Show_Inizio.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Show_Inizio", "False"), Boolean)
        Me.ChkBox_Show_Current.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Show_Current", "False"), Boolean)
        Me.ChkBox_Show_Fine.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Show_Fine", "False"), Boolean)
        Me.ChkBox_Show_Relatore_Attuale.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Show_Relatore_Attuale", "False"), Boolean)
        Me.ChkBox_Show_Relatore_Successivo.IsChecked = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Show_Relatore_Successivo", "False"), Boolean)
        ' The stored colours default to an opaque black background and opaque white text.
        Me.UI_Color.SelectedColor = ColorConverter.ConvertFromString(GetSetting(My.Application.Info.ProductName, "Settings", "UI_Color", "#FF000000"))
        Me.UI_Color_Text.SelectedColor = ColorConverter.ConvertFromString(GetSetting(My.Application.Info.ProductName, "Settings", "UI_Color_Text", "#FFFFFFFF"))

        ' The handler and the one-second interval are attached only here, so Loaded must have run
        ' before any Start.
        AddHandler Me.TimerCorrente.Tick, AddressOf TimerCorrente_Tick
        Me.TimerCorrente.Interval = New System.TimeSpan(0, 0, 1)

        ' Paints the preview first. DisegnaTimer then skips the countdown window, which has not
        ' been shown yet.
        DisegnaAnteprima()
        DisegnaTimer()

        ' Starts with the entry panel disabled, its fields at zero, and only Start usable among
        ' the run buttons.
        Me.AddPanel.IsEnabled = False
        Me.Txt_Relatore.Text = ""
        Me.Txt_Ore.Text = "0"
        Me.Txt_Minuti.Text = "0"
        Me.Txt_Secondi.Text = "0"
        Me.Btn_Pause.IsEnabled = False
        Me.Btn_Pause.IsChecked = False
        Me.Btn_Stop.IsChecked = False
        Me.Btn_Stop.IsEnabled = False

        ' Unlocks the event and timer editing controls for the idle state.
        ControlliAbilitati(True)

        ' AddOrEdit is an application-wide flag read by Btn_Add_Timer_Click. Add needs the key to
        ' be absent; later code changes the value through Item.
        Application.Current.Properties.Add("AddOrEdit", "Add")
        Me.InPausa = False

        Me.Lbl_RelatoreAttuale_Wrap.Text = "Relatore Attuale"
        Me.Lbl_RelatoreSuccessivo.Text = "Relatore Successivo"
        ' All three time labels start at the current time, formatted as H:mm.
        Me.Lbl_OraInizio.Content = Now.Hour.ToString & ":" & Now.Minute.ToString("00")
        Me.Lbl_OraFine.Content = Now.Hour.ToString & ":" & Now.Minute.ToString("00")
        Me.Lbl_OraAttuale.Content = Now.Hour.ToString & ":" & Now.Minute.ToString("00")

        ' Restores the saved screen index, moving a value past the last entry down by one.
        ' Example: a saved 2 with two screens (last index 1) selects 1.
        Result = CType(GetSetting(My.Application.Info.ProductName, "Settings", "Screen", "0"), Integer)
        If Result > Me.DropDown_Screens.ItemsProvider.Items.Count - 1 Then
            Me.DropDown_Screens.SelectedIndex = Result - 1
        Else
            Me.DropDown_Screens.SelectedIndex = Result
        End If

        ' The dataset and view sources are XAML resources shared with the combo and grid bindings.
        ' Filling the table updates what they show, and the view is moved to the first event.
        Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)

        Dim ConfigDataSetEventiTableAdapter As ConfigDataSetTableAdapters.EventiTableAdapter = New ConfigDataSetTableAdapters.EventiTableAdapter
        ConfigDataSetEventiTableAdapter.Fill(ConfigDataSet.Eventi)
        Dim EventiViewSource As System.Windows.Data.CollectionViewSource = CType(Me.FindResource("EventiViewSource"), System.Windows.Data.CollectionViewSource)
        EventiViewSource.View.MoveCurrentToFirst()

        ' The first timer fill uses the event shown in the combo, taking its first column as the
        ' event key.
        Dim ConfigDataSetTimerTableAdapter As ConfigDataSetTableAdapters.TimerTableAdapter = New ConfigDataSetTableAdapters.TimerTableAdapter

        ' When there is no event to show, the failure is only written to the console and the timer
        ' table stays empty.
        Try
            Dim Evento As DataRowView = CType(Me.EventiComboBox.SelectionBoxItem, DataRowView)
            ConfigDataSetTimerTableAdapter.TimerCorrenti_Fill(ConfigDataSet.Timer, Evento.Row.ItemArray(0).ToString)
            Dim TimerViewSource As System.Windows.Data.CollectionViewSource = CType(Me.FindResource("TimerViewSource"), System.Windows.Data.CollectionViewSource)
            TimerViewSource.View.MoveCurrentToFirst()
        Catch ex As Exception
            Console.WriteLine("Nessun Elemento")
        End Try


    End Sub

    ''' <summary>
    ''' Lets the window be dragged by pressing the left button on any area that does not handle the
    ''' event itself.
    ''' </summary>
    Private Sub MainWindow_MouseLeftButtonDown(sender As Object, e As Input.MouseButtonEventArgs) Handles MyBase.MouseLeftButtonDown
        Me.DragMove()
    End Sub

#Region "TimerControl"

    ''' <summary>
    ''' Start does one of two things. After a pause it resumes the remaining seconds without
    ''' re-reading the grid. Otherwise it checks that there is an event, a timer and a selection,
    ''' reads the selected row and begins a new run. Each failed check unchecks the button, and
    ''' Btn_Start_Unchecked then also clears Pause and Stop.
    ''' </summary>
    Private Sub Btn_Start_Checked(sender As Object, e As RoutedEventArgs) Handles Btn_Start.Checked

        ' Resuming skips the checks below and keeps the speaker labels and start time of the
        ' interrupted run.
        If Me.InPausa = True Then
            TimerStartFromPause()
            DisegnaTimer()
            Me.Btn_Pause.IsEnabled = True
            Me.Btn_Pause.IsChecked = False
            Me.Btn_Stop.IsEnabled = True
            Me.Btn_Stop.IsChecked = False
            Me.Btn_Start.IsEnabled = False
            Exit Sub
        End If
        ' The checks run in order: an event must exist, then the grid must have a timer, then one
        ' must be selected.
        If EventiComboBox.Items.Count = 0 Then
            MsgBox("Creare prima un nuovo Evento!", MsgBoxStyle.Information)
            Btn_Start.IsChecked = False
            Exit Sub
        End If


        If TimerDataGrid.Items.Count = 0 Then
            MsgBox("Inserire prima un Timer!", MsgBoxStyle.Information)
            Btn_Start.IsChecked = False
            Exit Sub
        End If

        If TimerDataGrid.SelectedIndex < 0 Then
            MsgBox("Selezionare prima un Timer dall'elenco!", MsgBoxStyle.Information)
            Btn_Start.IsChecked = False
            Exit Sub
        End If

        ' Running pattern: Pause and Stop are usable, and Start stays disabled until Pause or Stop
        ' enables it again.
        Me.Btn_Pause.IsEnabled = True
        Me.Btn_Pause.IsChecked = False
        Me.Btn_Stop.IsEnabled = True
        Me.Btn_Stop.IsChecked = False
        Me.Btn_Start.IsEnabled = False

        Dim ConfigDataSetTimerTableAdapter As New ConfigDataSetTableAdapters.TimerTableAdapter

        ' Row columns as used here: 0 is the timer key, 1 the event key, 2 the speaker, and 3 to 5
        ' the hours, minutes and seconds.
        Dim Timer As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)

        ' Each time field arrives as text and is converted to Integer on assignment.
        Dim Ore As Integer = Timer.Row.ItemArray(3).ToString
        Dim Minuti As Integer = Timer.Row.ItemArray(4).ToString
        Dim Secondi As Integer = Timer.Row.ItemArray(5).ToString

        ' The start time uses a dot between hours and minutes, e.g. 14.05.
        Me.Lbl_OraInizio.Content = DateAndTime.Now.Hour.ToString & "." & DateAndTime.Now.Minute.ToString("00")

        Me.Lbl_RelatoreAttuale_Wrap.Text = Timer.Row.ItemArray(2).ToString
        ' Only a row before the last one has a next speaker; the table adapter looks it up from
        ' this row's timer and event keys.
        If Me.TimerDataGrid.SelectedIndex < Me.TimerDataGrid.Items.Count - 1 Then
            Me.Lbl_RelatoreSuccessivo.Text = ConfigDataSetTimerTableAdapter.ProssimoRelatore(Timer.Row.ItemArray(0).ToString, Timer.Row.ItemArray(1).ToString).ToString
        Else
            Me.Lbl_RelatoreSuccessivo.Text = "Nessun Intervento Successivo"
        End If

        ' Total seconds, e.g. 1 h 2 m 5 s gives 3600 + 120 + 5 = 3725. FinePrevista holds the same
        ' span for the end-time label.
        Me.Durata = (Ore * 3600) + (Minuti * 60) + Secondi
        Me.FinePrevista = New TimeSpan(0, 0, (Ore * 3600) + (Minuti * 60) + Secondi)
        Me.Lbl_OraFine.Content = (Now.Add(FinePrevista)).Hour & ":" & (Now.Add(FinePrevista)).Minute.ToString("00")
        DisegnaTimer()

        ' Editing is locked for the whole run, and TimerStop unlocks it.
        ControlliAbilitati(False)

        ' Attuale starts equal to Durata, so the first tick shows Durata - 1.
        Me.Crescente = 0
        Me.Attuale = Me.Durata - Me.Crescente
        TimerCorrente.Start()

    End Sub

    ''' <summary>
    ''' Also runs when a failed check in Btn_Start_Checked unchecks Start, which resets Pause and
    ''' Stop.
    ''' </summary>
    Private Sub Btn_Start_Unchecked(sender As Object, e As RoutedEventArgs) Handles Btn_Start.Unchecked
        Me.Btn_Pause.IsChecked = False
        Me.Btn_Pause.IsEnabled = False

        Me.Btn_Stop.IsChecked = False
        Me.Btn_Stop.IsEnabled = False
    End Sub

    ''' <summary>
    ''' Repaints the preview and the countdown window with the new background colour.
    ''' </summary>
    Private Sub UI_Color_SelectedColorChanged(sender As Object, e As Infragistics.Controls.Editors.SelectedColorChangedEventArgs) Handles UI_Color.SelectedColorChanged
        DisegnaAnteprima()
        DisegnaTimer()
    End Sub

#End Region

#Region "Ribbon/Controls"

    ''' <summary>
    ''' Asks for a name, inserts the event, refills the events table and moves the view to the last
    ''' entry. An empty name or Cancel inserts nothing.
    ''' </summary>
    Private Sub Btn_New_Click(sender As Object, e As RoutedEventArgs) Handles Btn_New.Click

        Dim NuovoEvento As String = InputBox("Inserisci il nome con cui verrà salvato il nuovo evento", "Crea Nuovo Evento", "Nuovo Evento")
        If NuovoEvento = "" Then Exit Sub
        Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
        Dim Eventi As ConfigDataSetTableAdapters.EventiTableAdapter = New ConfigDataSetTableAdapters.EventiTableAdapter

        Try
            Eventi.Insert(NuovoEvento)
            Eventi.Fill(ConfigDataSet.Eventi)
            Dim EventiViewSource As System.Windows.Data.CollectionViewSource = CType(Me.FindResource("EventiViewSource"), System.Windows.Data.CollectionViewSource)
            EventiViewSource.View.MoveCurrentToLast()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the selected event by its first column, refills the table and selects the previous
    ''' entry. Deleting the first entry sets the index to -1, which clears the selection and,
    ''' through EventiComboBox_SelectionChanged, empties the timer table.
    ''' </summary>
    Private Sub Btn_DeleteEvento_Click(sender As Object, e As RoutedEventArgs) Handles Btn_DeleteEvento.Click
        If Me.EventiComboBox.SelectedIndex < 0 Then
            MsgBox("Selezionare prima un evento dall'elenco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' The position is saved before the refill, which rebuilds the combo's items.
        Dim Sel As Integer = Me.EventiComboBox.SelectedIndex

        Dim Evento As DataRowView = CType(Me.EventiComboBox.SelectionBoxItem, DataRowView)

        Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
        Dim Eventi As ConfigDataSetTableAdapters.EventiTableAdapter = New ConfigDataSetTableAdapters.EventiTableAdapter

        Try
            Eventi.EliminaEvento(Evento.Row.ItemArray(0).ToString)
            Eventi.Fill(ConfigDataSet.Eventi)
            Me.EventiComboBox.SelectedIndex = Sel - 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Renames the selected event. The input box opens with the current name, and an empty result,
    ''' including Cancel, changes nothing.
    ''' </summary>
    Private Sub Btn_EditEvento_Click(sender As Object, e As RoutedEventArgs) Handles Btn_EditEvento.Click

        If Me.EventiComboBox.SelectedIndex < 0 Then
            MsgBox("Selezionare prima un evento dall'elenco!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim Sel As Integer = Me.EventiComboBox.SelectedIndex

        Dim NomeEvento As String = InputBox("Inserisci il nuovo nome per l'evento:", "Modifica nome evento", Me.EventiComboBox.Text)
        If NomeEvento = "" Then Exit Sub

        Try
            Dim Evento As DataRowView = CType(Me.EventiComboBox.SelectionBoxItem, DataRowView)

            Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
            Dim Eventi As ConfigDataSetTableAdapters.EventiTableAdapter = New ConfigDataSetTableAdapters.EventiTableAdapter

            Eventi.CambiaNome(NomeEvento, Evento.Row.ItemArray(0).ToString)
            Eventi.Fill(ConfigDataSet.Eventi)
            ' Restores the saved index after the refill so the same position stays selected.
            Me.EventiComboBox.SelectedIndex = Sel
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each change of event refills the timer table with that event's timers, converting the
    ''' event's first column to Integer, and moves the grid to the first timer.
    ''' </summary>
    Private Sub EventiComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles EventiComboBox.SelectionChanged
        Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
        Dim Timer As New ConfigDataSetTableAdapters.TimerTableAdapter
        Try
            ' AddedItems is empty when the selection is cleared. The resulting exception empties
            ' the timer table, so no other event's timers stay in the grid.
            Dim Evento As DataRowView = e.AddedItems(0)
            Timer.TimerCorrenti_Fill(ConfigDataSet.Timer, CType(Evento.Row.ItemArray(0).ToString, Integer))
            Dim TimerViewSource As System.Windows.Data.CollectionViewSource = CType(Me.FindResource("TimerViewSource"), System.Windows.Data.CollectionViewSource)
            TimerViewSource.View.MoveCurrentToFirst()
        Catch ex As Exception
            ConfigDataSet.Timer.Clear()
        End Try

    End Sub
#End Region

#Region "Aggiunta Timer"

    ''' <summary>
    ''' Opens the entry panel in Add mode; Btn_Timer_New does the same.
    ''' </summary>
    Private Sub Btn_Add_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Add.Click
        AggiungiTimer()
    End Sub

    ''' <summary>
    ''' Keeps the entry panel and the rest of the editor mutually exclusive. While the panel is
    ''' enabled, every list, event and timer command, Start included, is disabled. Disabling the
    ''' panel enables them all again.
    ''' </summary>
    Private Sub AddPanel_IsEnabledChanged(sender As Object, e As DependencyPropertyChangedEventArgs) Handles AddPanel.IsEnabledChanged
        Select Case Me.AddPanel.IsEnabled
            Case Is = True
                Me.EventiComboBox.IsEnabled = False
                Me.Btn_Add.IsEnabled = False
                Me.Btn_Edit.IsEnabled = False
                Me.Btn_Delete.IsEnabled = False
                Me.Btn_Up.IsEnabled = False
                Me.Btn_Down.IsEnabled = False
                Me.TimerDataGrid.IsEnabled = False
                Me.Btn_Start.IsEnabled = False
                Me.Btn_New.IsEnabled = False
                Me.Btn_EditEvento.IsEnabled = False
                Me.Btn_DeleteEvento.IsEnabled = False
                Me.Btn_Timer_New.IsEnabled = False
                Me.Btn_EditTimer.IsEnabled = False
                Me.Btn_DeleteTimer.IsEnabled = False
                Exit Sub


            Case Else
                Me.EventiComboBox.IsEnabled = True
                Me.Btn_Add.IsEnabled = True
                Me.Btn_Edit.IsEnabled = True
                Me.Btn_Delete.IsEnabled = True
                Me.Btn_Up.IsEnabled = True
                Me.Btn_Down.IsEnabled = True
                Me.Btn_Start.IsEnabled = True
                Me.Btn_New.IsEnabled = True
                Me.Btn_EditEvento.IsEnabled = True
                Me.Btn_DeleteEvento.IsEnabled = True
                Me.TimerDataGrid.IsEnabled = True
                Me.Btn_Timer_New.IsEnabled = True
                Me.Btn_EditTimer.IsEnabled = True
                Me.Btn_DeleteTimer.IsEnabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Cancels the entry: the fields return to their defaults, and disabling the panel restores the
    ''' other controls.
    ''' </summary>
    Private Sub Btn_Undu_Add_Timer_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Undu_Add_Timer.Click
        Me.Txt_Relatore.Text = ""
        Me.Txt_Ore.Text = "0"
        Me.Txt_Minuti.Text = "0"
        Me.Txt_Secondi.Text = "0"
        Me.AddPanel.IsEnabled = False
    End Sub

    ''' <summary>
    ''' Saves the entry panel according to the AddOrEdit flag set by AggiungiTimer or ModificaTimer.
    ''' Both branches clear the fields and close the panel whether the database call succeeds or
    ''' fails, and any other flag value does nothing.
    ''' </summary>
    Private Sub Btn_Add_Timer_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Add_Timer.Click

        Select Case Application.Current.Properties.Item("AddOrEdit")
            Case Is = "Add"
                Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
                Dim ConfigDataSetTimerTableAdapter As New ConfigDataSetTableAdapters.TimerTableAdapter
                Try
                    Dim Evento As DataRowView = CType(Me.EventiComboBox.SelectionBoxItem, DataRowView)
                    ' The new timer belongs to the event shown in the combo; its key arrives as
                    ' text and is converted to Integer.
                    Dim ID_Evento As Integer = Evento.Row.ItemArray(0).ToString

                    ' Hours, minutes and seconds are passed as the raw text of their boxes.
                    ConfigDataSetTimerTableAdapter.Add_Timer(ID_Evento, Me.Txt_Relatore.Text, Me.Txt_Ore.Text, Me.Txt_Minuti.Text, Me.Txt_Secondi.Text)
                    ConfigDataSetTimerTableAdapter.TimerCorrenti_Fill(ConfigDataSet.Timer, ID_Evento)
                    Dim TimerViewSource As System.Windows.Data.CollectionViewSource = CType(Me.FindResource("TimerViewSource"), System.Windows.Data.CollectionViewSource)
                    ' Selects the last grid row after the refill.
                    TimerViewSource.View.MoveCurrentToLast()
                    Me.Txt_Relatore.Text = ""
                    Me.Txt_Ore.Text = ""
                    Me.Txt_Minuti.Text = ""
                    Me.Txt_Secondi.Text = ""
                    Me.AddPanel.IsEnabled = False
                Catch ex As Exception
                    MsgBox("Impossibile eseguire l'inserimento" & vbCrLf & ex.ToString, vbCritical)
                    Me.Txt_Relatore.Text = ""
                    Me.Txt_Ore.Text = ""
                    Me.Txt_Minuti.Text = ""
                    Me.Txt_Secondi.Text = ""
                    Me.AddPanel.IsEnabled = False
                End Try

            Case Is = "Edit"

                Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
                Dim ConfigDataSetTimerTableAdapter As New ConfigDataSetTableAdapters.TimerTableAdapter

                ' The row is read before the Try, from the grid selection that ModificaTimer
                ' checked when it opened the panel.
                Dim Timer As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)
                Dim ID_Timer As Integer = Timer.Row.ItemArray(0).ToString

                Try
                    ConfigDataSetTimerTableAdapter.ModificaTimer(Me.Txt_Relatore.Text, Me.Txt_Ore.Text, Me.Txt_Minuti.Text, Me.Txt_Secondi.Text, ID_Timer)
                    ' Refills the grid using the edited row's event key from column 1.
                    ConfigDataSetTimerTableAdapter.TimerCorrenti_Fill(ConfigDataSet.Timer, Timer.Row.ItemArray(1))
                    Me.Txt_Relatore.Text = ""
                    Me.Txt_Ore.Text = ""
                    Me.Txt_Minuti.Text = ""
                    Me.Txt_Secondi.Text = ""
                    Me.AddPanel.IsEnabled = False
                Catch ex As Exception
                    MsgBox("Impossibile modificare l'elemento" & vbCrLf & ex.ToString, vbCritical)
                    Me.Txt_Relatore.Text = ""
                    Me.Txt_Ore.Text = ""
                    Me.Txt_Minuti.Text = ""
                    Me.Txt_Secondi.Text = ""
                    Me.AddPanel.IsEnabled = False
                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Opens the panel in Edit mode, filled from the selected row; without a selection it only
    ''' shows a warning.
    ''' </summary>
    Private Sub ModificaTimer()
        If Me.TimerDataGrid.SelectedIndex < 0 Then
            MsgBox("Selezionare prima un elemento valido da modificare!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Me.AddPanel.IsEnabled = True
        ' Enabling the panel locks the other controls through AddPanel_IsEnabledChanged, and the
        ' flag makes the save button update instead of insert.
        Application.Current.Properties.Item("AddOrEdit") = "Edit"

        Dim Timer As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)
        Me.Txt_Relatore.Text = Timer.Row.ItemArray(2).ToString
        Me.Txt_Ore.Text = Timer.Row.ItemArray(3).ToString
        Me.Txt_Minuti.Text = Timer.Row.ItemArray(4).ToString
        Me.Txt_Secondi.Text = Timer.Row.ItemArray(5).ToString
        Me.Txt_Relatore.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the selected timer by its key, refills that event's timers and selects the last
    ''' remaining row. That index is -1, meaning no selection, when none remain.
    ''' </summary>
    Private Sub EliminaTimer()
        If Me.TimerDataGrid.SelectedIndex < 0 Then
            MsgBox("Selezionare prima un elemento valido da eliminare!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
        Dim ConfigDataSetTimerTableAdapter As ConfigDataSetTableAdapters.TimerTableAdapter = New ConfigDataSetTableAdapters.TimerTableAdapter
        Dim Timer As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)
        Dim Timer_ID As Integer = Timer.Row.ItemArray(0).ToString

        Try
            ConfigDataSetTimerTableAdapter.EliminaTimer(Timer_ID)
            ConfigDataSetTimerTableAdapter.TimerCorrenti_Fill(ConfigDataSet.Timer, Timer.Row.ItemArray(1))
            If Me.TimerDataGrid.Items.Count >= 0 Then
                Me.TimerDataGrid.SelectedIndex = Me.TimerDataGrid.Items.Count - 1
            End If
        Catch ex As Exception
            MsgBox("Impossibile eliminare l'elemento" & vbCrLf & ex.ToString, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' Btn_Edit and Btn_EditTimer share ModificaTimer, and Btn_Delete and Btn_DeleteTimer share
    ''' EliminaTimer.
    ''' </summary>
    Private Sub Btn_Edit_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Edit.Click
        ModificaTimer()
    End Sub

    Private Sub Btn_Delete_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Delete.Click
        EliminaTimer()
    End Sub

    ''' <summary>
    ''' Pausing records the remainder, after which Start resumes the run or Stop ends it. Pause
    ''' itself stays disabled until the next Start.
    ''' </summary>
    Private Sub Btn_Pause_Checked(sender As Object, e As RoutedEventArgs) Handles Btn_Pause.Checked
        TimerPause()
        Me.InPausa = True
        Me.Btn_Start.IsEnabled = True
        Me.Btn_Start.IsChecked = False
        Me.Btn_Stop.IsEnabled = True
        Me.Btn_Stop.IsChecked = False
        Me.Btn_Pause.IsEnabled = False
    End Sub

    ''' <summary>
    ''' Moves the selected timer up one place by swapping its contents with the row above, leaving
    ''' both row keys where they are. Nothing happens with fewer than two rows or when the first row
    ''' is selected.
    ''' </summary>
    Private Sub Btn_Up_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Up.Click
        Dim RowsCount As Integer = Me.TimerDataGrid.Items.Count
        Select Case RowsCount
            Case Is = 0
                Exit Sub
            Case Is = 1
                Exit Sub
            Case Is > 1
                If Me.TimerDataGrid.SelectedIndex < 0 Then
                    MsgBox("Selezionare prima un elemento dall'elenco!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                    Exit Sub
                Else
                    Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
                    Dim Timer As New ConfigDataSetTableAdapters.TimerTableAdapter

                    Dim Elemento As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)

                    Dim ID_E As Integer = Elemento.Row.ItemArray(0).ToString
                    Dim ID_Timer_E As Integer = Elemento.Row.ItemArray(1).ToString
                    Dim Relatore_E As String = Elemento.Row.ItemArray(2).ToString
                    Dim Ore_E As String = Elemento.Row.ItemArray(3).ToString
                    Dim Minuti_E As String = Elemento.Row.ItemArray(4).ToString
                    Dim Secondi_E As String = Elemento.Row.ItemArray(5).ToString

                    Dim ID_S As Integer
                    Dim Relatore_S As String
                    Dim Ore_S As String
                    Dim Minuti_S As String
                    Dim Secondi_S As String

                    If Me.TimerDataGrid.SelectedIndex = 0 Then
                        Exit Sub
                    End If

                    Try

                        ' Moves the selection to the neighbour above so its row can be read, e.g.
                        ' from index 3 to 2.
                        Dim Temp As Integer = Me.TimerDataGrid.SelectedIndex - 1
                        Me.TimerDataGrid.SelectedIndex = Temp

                        Dim C As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)

                        ID_S = C.Row.ItemArray(0).ToString
                        Relatore_S = C.Row.ItemArray(2).ToString
                        Ore_S = C.Row.ItemArray(3).ToString
                        Minuti_S = C.Row.ItemArray(4).ToString
                        Secondi_S = C.Row.ItemArray(5).ToString

                        ' The first call writes the selected entry's speaker and times under the
                        ' upper row's key, and the second writes the upper row's values under the
                        ' selected row's key. ID_Timer_E holds column 1, the event key, which
                        ' refills the grid after each call.
                        Timer.Spostamento(ID_Timer_E, Relatore_E, Ore_E, Minuti_E, Secondi_E, ID_S)
                        Timer.TimerCorrenti_Fill(ConfigDataSet.Timer, ID_Timer_E)
                        Timer.Spostamento(ID_Timer_E, Relatore_S, Ore_S, Minuti_S, Secondi_S, ID_E)
                        Timer.TimerCorrenti_Fill(ConfigDataSet.Timer, ID_Timer_E)

                        ' Selecting the neighbour's index again keeps the moved entry selected
                        ' after the refills. Any failure is swallowed, leaving whatever selection
                        ' had been reached.
                        Me.TimerDataGrid.SelectedIndex = Temp
                    Catch ex As Exception

                    End Try


                End If
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of Btn_Up_Click: swaps the selected entry with the row below, and the last row cannot
    ''' move down.
    ''' </summary>
    Private Sub Btn_Down_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Down.Click
        Dim RowsCount As Integer = Me.TimerDataGrid.Items.Count
        Select Case RowsCount
            Case Is = 0
                Exit Sub
            Case Is = 1
                Exit Sub
            Case Is > 1
                If Me.TimerDataGrid.SelectedIndex < 0 Then
                    MsgBox("Selezionare prima un elemento dall'elenco!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                    Exit Sub
                Else
                    Dim ConfigDataSet As ConfigDataSet = CType(Me.FindResource("ConfigDataSet"), ConfigDataSet)
                    Dim Timer As New ConfigDataSetTableAdapters.TimerTableAdapter

                    Dim Elemento As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)

                    Dim ID_E As Integer = Elemento.Row.ItemArray(0).ToString
                    Dim ID_Timer_E As Integer = Elemento.Row.ItemArray(1).ToString
                    Dim Relatore_E As String = Elemento.Row.ItemArray(2).ToString
                    Dim Ore_E As String = Elemento.Row.ItemArray(3).ToString
                    Dim Minuti_E As String = Elemento.Row.ItemArray(4).ToString
                    Dim Secondi_E As String = Elemento.Row.ItemArray(5).ToString

                    Dim ID_S As Integer
                    Dim Relatore_S As String
                    Dim Ore_S As String
                    Dim Minuti_S As String
                    Dim Secondi_S As String

                    If Me.TimerDataGrid.SelectedIndex = Me.TimerDataGrid.Items.Count - 1 Then
                        Exit Sub
                    End If

                    Try

                        ' From index 2 the selection moves to 3 and stays there on the moved entry
                        ' after the swap.
                        Dim Temp As Integer = Me.TimerDataGrid.SelectedIndex + 1
                        Me.TimerDataGrid.SelectedIndex = Temp

                        Dim C As DataRowView = CType(Me.TimerDataGrid.SelectedItem, DataRowView)

                        ID_S = C.Row.ItemArray(0).ToString
                        Relatore_S = C.Row.ItemArray(2).ToString
                        Ore_S = C.Row.ItemArray(3).ToString
                        Minuti_S = C.Row.ItemArray(4).ToString
                        Secondi_S = C.Row.ItemArray(5).ToString

                        ' The same two-step swap as in Btn_Up_Click, with the row below as the
                        ' neighbour.
                        Timer.Spostamento(ID_Timer_E, Relatore_E, Ore_E, Minuti_E, Secondi_E, ID_S)
                        Timer.TimerCorrenti_Fill(ConfigDataSet.Timer, ID_Timer_E)
                        Timer.Spostamento(ID_Timer_E, Relatore_S, Ore_S, Minuti_S, Secondi_S, ID_E)
                        Timer.TimerCorrenti_Fill(ConfigDataSet.Timer, ID_Timer_E)

                        Me.TimerDataGrid.SelectedIndex = Temp
                    Catch ex As Exception

                    End Try


                End If
        End Select
    End Sub

#End Region

#Region "Visualizzazione"

    ''' <summary>
    ''' Runs each second while a run is active. While seconds remain it advances the elapsed
    ''' counter. The tick after Attuale reaches 0 stops the run and draws that zero once more.
    ''' Either way both displays are redrawn with the remaining time and the clock label is
    ''' refreshed.
    ''' </summary>
    Private Sub TimerCorrente_Tick(sender As Object, e As EventArgs)

        'VEDIAMO SE IL TEMPO NON È SEGNATO
        'IN TAL CASO ILBOTTONE DI TEMPO SARÀ DISATTIVATO
        If Attuale > 0 Then
            ' Example: with Durata 90, successive ticks make Attuale 89, 88 and so on down to 0.
            Crescente = Crescente + 1
            Attuale = Durata - Crescente
        Else
            ' Stopping here also re-enables Start and the editing controls.
            TimerStop()
        End If
        Select Case Rosso(Me.Attuale)
            ' Txt_Red is in minutes, and an empty box counts as 0. A value of 2 turns the
            ' digits red once 120 seconds or fewer remain. The two cases cover every value, so
            ' exactly one colour is drawn per tick.
            Case Is > Val(Me.Txt_Red.Text) * 60 'CIOÈ SE IL TEMPO RIMASTO È MAGGIORE DELL'UNITÀ RELATIVA AL ROSSO

                AvanzamentoAnteprima(Ore(Me.Attuale), Minuti(Me.Attuale), Secondi(Me.Attuale), Now.Hour.ToString & ":" & Now.Minute.ToString("00"), "Verde")
                AvanzamentoTimer(Ore(Me.Attuale), Minuti(Me.Attuale), Secondi(Me.Attuale), Now.Hour.ToString & ":" & Now.Minute.ToString("00"), "Verde")

            Case Is <= Val(Me.Txt_Red.Text) * 60 'CIOÈ SE IL TEMPO RIMASTO È È MINORE O UGUALE ALL'UNITÀ RELATIVA AL ROSSO

                AvanzamentoAnteprima(Ore(Me.Attuale), Minuti(Me.Attuale), Secondi(Me.Attuale), Now.Hour.ToString & ":" & Now.Minute.ToString("00"), "Rosso")
                AvanzamentoTimer(Ore(Me.Attuale), Minuti(Me.Attuale), Secondi(Me.Attuale), Now.Hour.ToString & ":" & Now.Minute.ToString("00"), "Rosso")

        End Select

        ' Rewrites the clock label already set by AvanzamentoAnteprima, without padding the hours.
        Me.Lbl_OraAttuale.Content = DateAndTime.Now.Hour & ":" & DateAndTime.Now.Minute.ToString("00")

    End Sub

    ''' <summary>
    ''' Draws the remaining time on the six preview digits. Each of Ore, Minuti and Secondi must be
    ''' at least two characters long: the first character is the tens digit and the second the
    ''' units. Only Rosso or Verde swaps the separator images; any other colour leaves them
    ''' unchanged.
    ''' </summary>
    Sub AvanzamentoAnteprima(Ore As String, Minuti As String, Secondi As String, OraAttuale As String, Colore As String)

        Me.Digit_Ore_D.MostraNumero(Ore.Substring(0, 1), Colore)
        Me.Digit_Ore_U.MostraNumero(Ore.Substring(1, 1), Colore)
        Me.Digit_Minuti_D.MostraNumero(Minuti.Substring(0, 1), Colore)
        Me.Digit_Minuti_U.MostraNumero(Minuti.Substring(1, 1), Colore)
        Me.Digit_Secondi_D.MostraNumero(Secondi.Substring(0, 1), Colore)
        Me.Digit_Secondi_U.MostraNumero(Secondi.Substring(1, 1), Colore)
        Me.Lbl_OraAttuale.Content = OraAttuale
        Select Case Colore
            Case Is = "Rosso"
                Me.PuntiniA.Source = RossoV
                Me.PuntiniB.Source = RossoV
            Case Is = "Verde"
                Me.PuntiniA.Source = VerdeV
                Me.PuntiniB.Source = VerdeV
        End Select

    End Sub
#End Region

    ''' <summary>
    ''' Stop ends the run at once and does not keep the remaining seconds, so a later Start begins
    ''' again from the selected row.
    ''' </summary>
    Private Sub Btn_Stop_Checked(sender As Object, e As RoutedEventArgs) Handles Btn_Stop.Checked
        TimerStop()
    End Sub

    ''' <summary>
    ''' Each show/hide checkbox changes the preview labels directly and repaints the countdown
    ''' window to match.
    ''' </summary>
    Private Sub ChkBox_Show_Current_Checked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Current.Checked
        Me.Lbl_OraAttuale.Visibility = Visibility.Visible
        DisegnaTimer()
    End Sub

#Region "Controlli"
    ''' <summary>
    ''' Enables or disables the event and timer editing controls together: True when idle, False
    ''' during a run. Btn_Start is not in this set; the run buttons handle it.
    ''' </summary>
    Sub ControlliAbilitati(Running As Boolean)

        Me.Btn_DeleteEvento.IsEnabled = Running
        Me.Btn_EditEvento.IsEnabled = Running
        Me.EventiComboBox.IsEnabled = Running
        Me.Btn_Add.IsEnabled = Running
        Me.Btn_Edit.IsEnabled = Running
        Me.Btn_Delete.IsEnabled = Running
        Me.Btn_Up.IsEnabled = Running
        Me.Btn_Down.IsEnabled = Running
        Me.Btn_New.IsEnabled = Running
        Me.TimerDataGrid.IsEnabled = Running
        Me.Btn_Timer_New.IsEnabled = Running
        Me.Btn_EditTimer.IsEnabled = Running
        Me.Btn_DeleteTimer.IsEnabled = Running

    End Sub
#End Region

    Private Sub ChkBox_Show_Relatore_Attuale_Checked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Relatore_Attuale.Checked
        Me.Lbl_RelatoreAttuale_Wrap.Visibility = Visibility.Visible
        DisegnaTimer()
    End Sub

    ''' <summary>
    ''' A change of text colour reaches every label in both displays.
    ''' </summary>
    Private Sub UI_Color_Text_SelectedColorChanged(sender As Object, e As Infragistics.Controls.Editors.SelectedColorChangedEventArgs) Handles UI_Color_Text.SelectedColorChanged
        DisegnaAnteprima()
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Relatore_Successivo_Checked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Relatore_Successivo.Checked
        Me.Lbl_ProssimoIntervento.Visibility = Visibility.Visible
        Me.Lbl_RelatoreSuccessivo.Visibility = Visibility.Visible
        DisegnaTimer()
    End Sub

    ''' <summary>
    ''' Paints the preview from the two colour pickers and shows or hides its optional labels from
    ''' the checkboxes, as DisegnaTimer does for the countdown window. Hidden keeps the label's
    ''' layout space, so the other labels do not move.
    ''' </summary>
    Sub DisegnaAnteprima()
        Me.Preview.Background = New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color.SelectedColor.Value.ToString))
        Dim BrushText As New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color_Text.SelectedColor.Value.ToString))

        Me.Lbl_Ore.Foreground = BrushText
        Me.Lbl_Minuti.Foreground = BrushText
        Me.Lbl_Secondi.Foreground = BrushText
        Me.Lbl_OraAttuale.Foreground = BrushText
        Me.Lbl_RelatoreAttuale_Wrap.Foreground = BrushText
        Me.Lbl_RelatoreSuccessivo.Foreground = BrushText
        Me.Lbl_ProssimoIntervento.Foreground = BrushText
        Me.Lbl_Inizio.Foreground = BrushText
        Me.Lbl_Fine.Foreground = BrushText
        Me.Lbl_OraInizio.Foreground = BrushText
        Me.Lbl_OraFine.Foreground = BrushText

        If Me.ChkBox_Show_Current.IsChecked.GetValueOrDefault = True Then
            Me.Lbl_OraAttuale.Visibility = Visibility.Visible
        Else
            Me.Lbl_OraAttuale.Visibility = Visibility.Hidden
        End If

        If Me.ChkBox_Show_Relatore_Attuale.IsChecked.GetValueOrDefault = True Then
            Me.Lbl_RelatoreAttuale_Wrap.Visibility = Visibility.Visible
        Else
            Me.Lbl_RelatoreAttuale_Wrap.Visibility = Visibility.Hidden
        End If

        If Me.ChkBox_Show_Relatore_Successivo.IsChecked.GetValueOrDefault = True Then
            Me.Lbl_ProssimoIntervento.Visibility = Visibility.Visible
            Me.Lbl_RelatoreSuccessivo.Visibility = Visibility.Visible
        Else
            Me.Lbl_RelatoreSuccessivo.Visibility = Visibility.Hidden
            Me.Lbl_ProssimoIntervento.Visibility = Visibility.Hidden
        End If

        If Me.ChkBox_Show_Inizio.IsChecked.GetValueOrDefault = True Then
            Me.Lbl_OraInizio.Visibility = Visibility.Visible
            Me.Lbl_Inizio.Visibility = Visibility.Visible
        Else
            Me.Lbl_OraInizio.Visibility = Visibility.Hidden
            Me.Lbl_Inizio.Visibility = Visibility.Hidden
        End If

        If Me.ChkBox_Show_Fine.IsChecked.GetValueOrDefault = True Then
            Me.Lbl_OraFine.Visibility = Visibility.Visible
            Me.Lbl_Fine.Visibility = Visibility.Visible
        Else
            Me.Lbl_Fine.Visibility = Visibility.Hidden
            Me.Lbl_OraFine.Visibility = Visibility.Hidden
        End If

    End Sub

    ''' <summary>
    ''' Applies colours, label visibility and label texts to the CountDown window. It does nothing
    ''' until that window has loaded, so calls made before the first Show have no effect, and
    ''' Toggle_Timer_Checked calls it again after showing.
    ''' </summary>
    Sub DisegnaTimer()
        If Me.CountDownWindow.IsLoaded = True Then

            Dim BrushText As New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color_Text.SelectedColor.Value.ToString))

            Me.CountDownWindow.Background = New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color.SelectedColor.Value.ToString))
            Me.CountDownWindow.BorderBrush = New SolidColorBrush(System.Windows.Media.ColorConverter.ConvertFromString(UI_Color.SelectedColor.Value.ToString))

            Me.CountDownWindow.Lbl_Inizio.Foreground = BrushText
            Me.CountDownWindow.Lbl_Fine.Foreground = BrushText
            Me.CountDownWindow.Lbl_OraInizio.Foreground = BrushText
            Me.CountDownWindow.Lbl_OraFine.Foreground = BrushText
            Me.CountDownWindow.Lbl_ProssimoIntervento.Foreground = BrushText
            Me.CountDownWindow.Lbl_RelatoreSuccessivo.Foreground = BrushText
            Me.CountDownWindow.Lbl_RelatoreAttuale.Foreground = BrushText
            Me.CountDownWindow.Lbl_OraAttuale.Foreground = BrushText
            Me.CountDownWindow.Lbl_Ore.Foreground = BrushText
            Me.CountDownWindow.Lbl_Minuti.Foreground = BrushText
            Me.CountDownWindow.Lbl_Secondi.Foreground = BrushText


            If Me.ChkBox_Show_Current.IsChecked.GetValueOrDefault = True Then
                Me.CountDownWindow.Lbl_OraAttuale.Visibility = Visibility.Visible
            Else
                Me.CountDownWindow.Lbl_OraAttuale.Visibility = Visibility.Hidden
            End If

            If Me.ChkBox_Show_Relatore_Attuale.IsChecked.GetValueOrDefault = True Then
                Me.CountDownWindow.Lbl_RelatoreAttuale.Visibility = Visibility.Visible
            Else
                Me.CountDownWindow.Lbl_RelatoreAttuale.Visibility = Visibility.Hidden
            End If

            If Me.ChkBox_Show_Relatore_Successivo.IsChecked.GetValueOrDefault = True Then
                Me.CountDownWindow.Lbl_RelatoreSuccessivo.Visibility = Visibility.Visible
                Me.CountDownWindow.Lbl_ProssimoIntervento.Visibility = Visibility.Visible
            Else
                Me.CountDownWindow.Lbl_RelatoreSuccessivo.Visibility = Visibility.Hidden
                Me.CountDownWindow.Lbl_ProssimoIntervento.Visibility = Visibility.Hidden

            End If

            If Me.ChkBox_Show_Inizio.IsChecked.GetValueOrDefault = True Then
                Me.CountDownWindow.Lbl_Inizio.Visibility = Visibility.Visible
                Me.CountDownWindow.Lbl_OraInizio.Visibility = Visibility.Visible
            Else
                Me.CountDownWindow.Lbl_OraInizio.Visibility = Visibility.Hidden
                Me.CountDownWindow.Lbl_Inizio.Visibility = Visibility.Hidden
            End If

            If Me.ChkBox_Show_Fine.IsChecked.GetValueOrDefault = True Then
                Me.CountDownWindow.Lbl_Fine.Visibility = Visibility.Visible
                Me.CountDownWindow.Lbl_OraFine.Visibility = Visibility.Visible
            Else
                Me.CountDownWindow.Lbl_Fine.Visibility = Visibility.Hidden
                Me.CountDownWindow.Lbl_OraFine.Visibility = Visibility.Hidden
            End If

            ' The texts are copied from the preview labels, so those labels must be updated before
            ' this runs. Content values are converted to text implicitly.
            Me.CountDownWindow.Lbl_OraInizio.Text = Me.Lbl_OraInizio.Content
            Me.CountDownWindow.Lbl_OraFine.Text = Me.Lbl_OraFine.Content
            Me.CountDownWindow.Lbl_RelatoreSuccessivo.Text = Me.Lbl_RelatoreSuccessivo.Text
            Me.CountDownWindow.Lbl_RelatoreAttuale.Text = Me.Lbl_RelatoreAttuale_Wrap.Text
            Me.CountDownWindow.Lbl_OraAttuale.Text = Me.Lbl_OraAttuale.Content

        Else
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of AvanzamentoAnteprima for the CountDown window, with the same two-character
    ''' rule; it is skipped while the window is not loaded.
    ''' </summary>
    Public Sub AvanzamentoTimer(Ore As String, Minuti As String, Secondi As String, OraAttuale As String, Colore As String)
        If Me.CountDownWindow.IsLoaded = True Then

            Me.CountDownWindow.Digit_Ore_D.MostraNumero(Ore.Substring(0, 1), Colore)
            Me.CountDownWindow.Digit_Ore_U.MostraNumero(Ore.Substring(1, 1), Colore)

            Me.CountDownWindow.Digit_Minuti_D.MostraNumero(Minuti.Substring(0, 1), Colore)
            Me.CountDownWindow.Digit_Minuti_U.MostraNumero(Minuti.Substring(1, 1), Colore)

            Me.CountDownWindow.Digit_Secondi_D.MostraNumero(Secondi.Substring(0, 1), Colore)
            Me.CountDownWindow.Digit_Secondi_U.MostraNumero(Secondi.Substring(1, 1), Colore)

            Me.CountDownWindow.Lbl_OraAttuale.Text = OraAttuale
            Select Case Colore
                Case Is = "Rosso"
                    Me.CountDownWindow.PuntiniA.Source = RossoV
                    Me.CountDownWindow.PuntiniB.Source = RossoV

                Case Is = "Verde"
                    Me.CountDownWindow.PuntiniA.Source = VerdeV
                    Me.CountDownWindow.PuntiniB.Source = VerdeV
            End Select

        Else
        End If
    End Sub

    Private Sub ChkBox_Show_Current_Unchecked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Current.Unchecked
        Me.Lbl_OraAttuale.Visibility = Visibility.Hidden
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Relatore_Attuale_Unchecked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Relatore_Attuale.Unchecked
        Me.Lbl_RelatoreAttuale_Wrap.Visibility = Visibility.Hidden
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Fine_Checked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Fine.Checked
        Me.Lbl_OraFine.Visibility = Visibility.Visible
        Me.Lbl_Fine.Visibility = Visibility.Visible
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Fine_Unchecked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Fine.Unchecked
        Me.Lbl_OraFine.Visibility = Visibility.Hidden
        Me.Lbl_Fine.Visibility = Visibility.Hidden
        DisegnaTimer()
    End Sub

    ''' <summary>
    ''' Sets Add mode before enabling the panel, so Btn_Add_Timer_Click inserts a timer rather than
    ''' editing one.
    ''' </summary>
    Private Sub AggiungiTimer()
        Application.Current.Properties.Item("AddOrEdit") = "Add"
        Me.AddPanel.IsEnabled = True
        Me.Txt_Relatore.Focus()
    End Sub

    Private Sub Btn_Timer_New_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Timer_New.Click
        AggiungiTimer()
    End Sub

    Private Sub Btn_EditTimer_Click(sender As Object, e As RoutedEventArgs) Handles Btn_EditTimer.Click
        ModificaTimer()
    End Sub

    Private Sub Btn_DeleteTimer_Click(sender As Object, e As RoutedEventArgs) Handles Btn_DeleteTimer.Click
        EliminaTimer()
    End Sub

    ''' <summary>
    ''' Checks the licence online again when asked.
    ''' </summary>
    Private Sub Btn_Attivazione_Check_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Attivazione_Check.Click
        VerificaAttivazione()

    End Sub

    Private Sub Btn_Attivazione_Click(sender As Object, e As RoutedEventArgs) Handles Btn_Attivazione.Click
        NuovaAttivazione()
    End Sub

    Private Sub ChkBox_Show_Inizio_Unchecked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Inizio.Unchecked
        Me.Lbl_Inizio.Visibility = Visibility.Hidden
        Me.Lbl_OraInizio.Visibility = Visibility.Hidden
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Inizio_Checked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Inizio.Checked
        Me.Lbl_OraInizio.Visibility = Visibility.Visible
        Me.Lbl_Inizio.Visibility = Visibility.Visible
        DisegnaTimer()
    End Sub

    Private Sub ChkBox_Show_Relatore_Successivo_Unchecked(sender As Object, e As RoutedEventArgs) Handles ChkBox_Show_Relatore_Successivo.Unchecked
        Me.Lbl_RelatoreSuccessivo.Visibility = Visibility.Hidden
        Me.Lbl_ProssimoIntervento.Visibility = Visibility.Hidden
        DisegnaTimer()
    End Sub

    ''' <summary>
    ''' Registers this installation's UUID with an order code through the activation web service. It
    ''' needs a working connection and a stored UUID, and it returns early when the service already
    ''' reports the UUID as activated. Otherwise it acts on four reply strings; any other reply
    ''' shows nothing and changes nothing.
    ''' </summary>
    Sub NuovaAttivazione()
        Dim Conn = Gestione.ConnectionOn()
        If Conn = True Then
            Dim Web = New Attivazione.AttivazioneSoapClient
            Dim UUID = GetSetting(My.Application.Info.ProductName, "Settings", "UUID", "")
            If UUID = "" Then
                MsgBox("Non è stata ancora genarato un codice univoco per questa installazione del software!", vbCritical)
                Exit Sub
            End If
            Dim VerificaStatoAttivazione As Boolean = Web.ControllaAttivazione(UUID)
            ' When the UUID is already active, VerificaAttivazione updates the label, the stored
            ' state and the week.
            If VerificaStatoAttivazione = True Then
                MsgBox("Attivazione già eseguita", vbInformation)
                VerificaAttivazione()
                Exit Sub
            End If
            ' An empty code, including Cancel, stops before the service is contacted again.
            Dim NewNumeroOrdine = InputBox("Inserire il codice relativo all'ordine che è stato ricevuto tramite e-mail dopo l'acquisto" & vbCrLf & "Se non si dispone del codice fare click su ""Annulla"" e consultare la guida", "Processo di verifica attivazione", "")
            If NewNumeroOrdine = "" Then
                Exit Sub
            End If
            Dim VerificaOrdine = Web.NuovaAttivazione(UUID, NewNumeroOrdine)

            Select Case VerificaOrdine
                Case Is = "Failed"
                    MsgBox("Controllare il numero d'ordine immesso e ripetere l'operazione!", vbCritical)
                ' This reply is handled as a success and sets the state and the week directly.
                Case Is = "Already Activated"
                    MsgBox("Attivazione avvenuta con successo!", vbInformation)
                    Me.Lbl_Attivazione_Status.Content = "ATTIVATO"
                    StatoAttivazione = True
                    SaveSetting(My.Application.Info.ProductName, "Settings", "WeekAttivazione", CType(Now.DayOfYear / 7, Integer) + 1)
                    SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "True")
                ' After a new registration, VerificaAttivazione queries the service again and sets
                ' StatoAttivazione; the label and the stored values are then written as activated.
                Case Is = "Licenza Registrata"
                    MsgBox("L'ordine è stato trovato e la licenza correttamente registrata!", vbInformation)

                    VerificaAttivazione()
                    Me.Lbl_Attivazione_Status.Content = "ATTIVATO"
                    ' Same week formula as at load, so the next launch in this week skips the
                    ' online check.
                    SaveSetting(My.Application.Info.ProductName, "Settings", "WeekAttivazione", CType(Now.DayOfYear / 7, Integer) + 1)
                    SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "True")
                ' A missing order marks the installation as not active, both in this session and
                ' in the stored state.
                Case Is = "Ordine non trovato"
                    MsgBox("L'ordine non è stato trovato e non è stato possibile verificare la licenza." & vbCrLf & "Contattare il Servizio Clienti", vbInformation)
                    Me.Lbl_Attivazione_Status.Content = "NON ATTIVO"
                    StatoAttivazione = False
                    SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "False")
            End Select
        Else
            ' Offline, only the flag is cleared; the label and the stored state keep their
            ' previous values.
            StatoAttivazione = False
            MsgBox("Non è stata rilevata nessuna connessione ad internet nel computer in uso oppure il server remoto non risponde. Verificare la connessione e riprovare.", vbInformation)
        End If
    End Sub

    ''' <summary>
    ''' Asks the service whether the stored UUID is activated and brings the label, the flag and the
    ''' stored state in line with the answer. The week is stored only on success, so an inactive
    ''' result is checked again on the next launch. Without a connection the status shows not active
    ''' for this session, and the stored values are left alone.
    ''' </summary>
    Sub VerificaAttivazione()
        Dim Conn = Gestione.ConnectionOn()
        If Conn = True Then
            Dim Web = New Attivazione.AttivazioneSoapClient
            Dim UUID = GetSetting(My.Application.Info.ProductName, "Settings", "UUID", "")
            Dim VerificaStatoAttivazione As Boolean = Web.ControllaAttivazione(UUID)
            If VerificaStatoAttivazione = True Then
                Me.Lbl_Attivazione_Status.Content = "ATTIVATO"
                SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "True")
                SaveSetting(My.Application.Info.ProductName, "Settings", "WeekAttivazione", CType(Now.DayOfYear / 7, Integer) + 1)
                StatoAttivazione = True
            Else
                Me.Lbl_Attivazione_Status.Content = "NON ATTIVO"
                SaveSetting(My.Application.Info.ProductName, "Settings", "Stato Attivazione", "False")
                StatoAttivazione = False
            End If
        Else
            Me.Lbl_Attivazione_Status.Content = "NON ATTIVO"
            StatoAttivazione = False
            MsgBox("Non è stata rilevata nessuna connessione ad internet nel computer in uso oppure il server remoto non risponde. Verificare la connessione e riprovare.", vbInformation, "Verifica dell'Attivazione")
        End If
    End Sub

End Class
