' Stand-in for Xceed's WPF toolkit, which no package registry here serves: only the IntegerUpDown
' that Timer uses.
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://schemas.xceed.com/wpf/xaml/toolkit", "Xceed.Wpf.Toolkit")>

Namespace Xceed.Wpf.Toolkit

    ''' <summary>
    ''' A whole-number entry: it takes digits only, and the Up and Down keys add or take one.
    ''' </summary>
    Public Class IntegerUpDown
        Inherits TextBox

        Protected Overrides Sub OnPreviewTextInput(e As TextCompositionEventArgs)
            e.Handled = Not e.Text.All(AddressOf Char.IsDigit)
            MyBase.OnPreviewTextInput(e)
        End Sub

        Protected Overrides Sub OnPreviewKeyDown(e As KeyEventArgs)
            Dim Valore As Integer
            Integer.TryParse(Text, Valore)
            If e.Key = Key.Up Then
                Text = (Valore + 1).ToString
                e.Handled = True
            ElseIf e.Key = Key.Down AndAlso Valore > 0 Then
                Text = (Valore - 1).ToString
                e.Handled = True
            End If
            MyBase.OnPreviewKeyDown(e)
        End Sub
    End Class

End Namespace
