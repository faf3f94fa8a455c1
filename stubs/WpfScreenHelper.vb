' Stand-in for the WpfScreenHelper package, which no package registry here serves: the screen that
' holds a point, taken from System.Windows.Forms.Screen.
Imports System.Windows

Namespace WpfScreenHelper

    Public Class Screen

        Public ReadOnly Property Bounds As Rect

        Private Sub New(Bounds As Rect)
            Me.Bounds = Bounds
        End Sub

        Public Shared Function FromPoint(Punto As Point) As Screen
            Dim Area = System.Windows.Forms.Screen.FromPoint(New System.Drawing.Point(CInt(Punto.X), CInt(Punto.Y))).Bounds
            Return New Screen(New Rect(Area.X, Area.Y, Area.Width, Area.Height))
        End Function

    End Class

End Namespace
