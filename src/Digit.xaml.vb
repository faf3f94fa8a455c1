' Draws one decimal digit, 0 to 9, on a seven-segment display made of seven image elements: three
' centre bars that take horizontal bitmaps, and left and right pairs that take vertical ones.
' MostraNumero is the only drawing path. It loads lit and grey segment bitmaps from the
' application's packed resources and makes every segment visible. Then, for the colour "Verde" or
' "Rosso", it gives lit segments that colour's bitmap, and gives unlit segments the grey bitmap
' while hiding them. The segment elements come from the XAML that the constructor loads, so the
' control must be constructed before a digit is drawn.
Imports System.Windows
Imports System.Windows.Media.Imaging
Public Class Digit
    Dim Numero As Integer
    Dim Colore As String

    ''' <summary>
    ''' InitializeComponent loads the companion XAML and creates the named Segmento image elements
    ''' that MostraNumero writes to, so drawing can only work after this has run.
    ''' </summary>
    Sub New()
        ' Chiamata necessaria per la finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Each call redraws the digit from its two arguments alone, except when Numero is outside 0 to
    ''' 9 or Colore is neither "Verde" nor "Rosso". In those cases only the visibility reset runs,
    ''' and every segment shows whatever bitmap it held before.
    ''' </summary>
    Sub MostraNumero(Numero As Integer, Colore As String)
        ' Six new BitmapImage objects are built from pack URIs on every call: a lit pair for each
        ' colour plus a grey pair. The _O files feed the centre segments SupC, MidC and InfC, and
        ' the _V files feed the left and right ones.
        Dim SegmentoOrizzVerde As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Verde_O.png"))
        Dim SegmentoVerVerde As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Verde_V.png"))
        Dim SegmentoOrizzRosso As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Rosso_O.png"))
        Dim SegmentoVerRosso As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Rosso_V.png"))
        Dim SegmentoOrizzGrigio As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Grigio_O.png"))
        Dim SegmentoVerGrigio As New BitmapImage(New Uri("pack://application:,,,/Resources/Segmenti_Seg_Grigio_V.png"))

        'Tutti i segmenti visibili come default
        SegmentoSupL.Visibility = Visibility.Visible
        ' Resetting visibility first, with SupL on the line above included, undoes the Hidden
        ' states left by the previous digit, because each case below only hides its own unlit
        ' segments. Without this reset, a 7 drawn after a 1 would lack its top bar, since case 7
        ' never makes SupC visible itself.
        SegmentoSupC.Visibility = Visibility.Visible
        SegmentoSupR.Visibility = Visibility.Visible
        SegmentoMidC.Visibility = Visibility.Visible
        SegmentoInfL.Visibility = Visibility.Visible
        SegmentoInfC.Visibility = Visibility.Visible
        SegmentoInfR.Visibility = Visibility.Visible

        'Disegno del numero verde
        If Colore = "Verde" Then
            ' Lit segments get the green bitmap. An unlit segment gets the grey bitmap and is set
            ' to Hidden, which keeps its layout space, so the digit neither shifts nor resizes.
            Select Case Numero
                ' 0 lights the six outer segments and hides only the middle bar.
                Case 0
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    ' Unlit segments still receive the grey bitmap. So when a later out-of-range
                    ' call makes every segment visible again, they show grey instead of a stale
                    ' lit colour.
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerVerde
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 1 lights only the two right-hand verticals, SupR and InfR, and hides the other
                ' five.
                Case 1
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzGrigio
                    SegmentoSupC.Visibility = Visibility.Hidden
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 2 hides the upper-left and lower-right verticals, tracing top, upper right,
                ' middle, lower left and bottom.
                Case 2
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerVerde
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerGrigio
                    SegmentoInfR.Visibility = Visibility.Hidden
                ' 3 hides both left verticals and keeps all three centre bars plus the right side.
                Case 3
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 4 keeps both upper verticals, the middle bar and the lower right, and hides the
                ' top, bottom and lower-left segments.
                Case 4
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzGrigio
                    SegmentoSupC.Visibility = Visibility.Hidden
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 5 mirrors 2: the upper-right and lower-left verticals are hidden instead.
                Case 5
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerGrigio
                    SegmentoSupR.Visibility = Visibility.Hidden
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 6 is the 8 pattern with only the upper-right vertical hidden.
                Case 6
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerGrigio
                    SegmentoSupR.Visibility = Visibility.Hidden
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerVerde
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 7 shows the top bar and both right verticals, and hides the remaining four
                ' segments.
                Case 7
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 8 lights all seven segments, so nothing is hidden and the reset above is its
                ' only visibility change.
                Case 8
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerVerde
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' 9 is the 8 pattern with only the lower-left vertical hidden.
                Case 9
                    SegmentoSupL.Source = SegmentoVerVerde
                    SegmentoSupC.Source = SegmentoOrizzVerde
                    SegmentoSupR.Source = SegmentoVerVerde
                    SegmentoMidC.Source = SegmentoOrizzVerde
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzVerde
                    SegmentoInfR.Source = SegmentoVerVerde
                ' Any other number leaves the method right after the reset, so all seven segments
                ' stay visible with their previous bitmaps. For example, a green 1 followed by
                ' Numero 12 shows SupR and InfR green and the other five segments grey, rather
                ' than a blank digit.
                Case Else
                    Return
            End Select
    'Disegno del numero rosso
        ElseIf Colore = "Rosso" Then
            ' The red table repeats the green patterns segment for segment using the red bitmaps,
            ' so a change to a digit's shape must be made in both branches. A Colore other than
            ' these two exact strings skips both tables and gives the same all-visible, old-bitmap
            ' result as an out-of-range number.
            Select Case Numero
                ' Red 0, like green 0, hides only the middle bar and leaves the outer six lit.
                Case 0
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerRosso
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                ' Red 1 lights only the right-hand verticals, as in the green table.
                Case 1
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzGrigio
                    SegmentoSupC.Visibility = Visibility.Hidden
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerRosso
                Case 2
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerRosso
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerGrigio
                    SegmentoInfR.Visibility = Visibility.Hidden
                Case 3
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                Case 4
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzGrigio
                    SegmentoSupC.Visibility = Visibility.Hidden
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerRosso
                ' Red 5 hides the upper-right and lower-left verticals, matching green 5.
                Case 5
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerGrigio
                    SegmentoSupR.Visibility = Visibility.Hidden
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                Case 6
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerGrigio
                    SegmentoSupR.Visibility = Visibility.Hidden
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerRosso
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                Case 7
                    SegmentoSupL.Source = SegmentoVerGrigio
                    SegmentoSupL.Visibility = Visibility.Hidden
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzGrigio
                    SegmentoMidC.Visibility = Visibility.Hidden
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzGrigio
                    SegmentoInfC.Visibility = Visibility.Hidden
                    SegmentoInfR.Source = SegmentoVerRosso
                ' Red 8 lights every segment and hides none.
                Case 8
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerRosso
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                Case 9
                    SegmentoSupL.Source = SegmentoVerRosso
                    SegmentoSupC.Source = SegmentoOrizzRosso
                    SegmentoSupR.Source = SegmentoVerRosso
                    SegmentoMidC.Source = SegmentoOrizzRosso
                    SegmentoInfL.Source = SegmentoVerGrigio
                    SegmentoInfL.Visibility = Visibility.Hidden
                    SegmentoInfC.Source = SegmentoOrizzRosso
                    SegmentoInfR.Source = SegmentoVerRosso
                ' This case does nothing instead of returning, but since the If ends the method
                ' either way, the outcome matches the green branch.
                Case Else

            End Select
        End If
    End Sub

End Class
