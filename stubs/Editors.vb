' Stand-in for Infragistics' WPF editors, which no package registry here serves: only the members
' Timer calls.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Windows.Controls
Imports System.Windows.Markup
Imports System.Windows.Media

<Assembly: XmlnsDefinition("http://infragistics.com/Editors", "Infragistics.Windows.Editors")>
<Assembly: XmlnsDefinition("http://schemas.infragistics.com/xaml", "Infragistics.Controls.Editors")>

Namespace Infragistics.Windows.Editors

    ''' <summary>
    ''' The list a ComboEditorTool shows; a change to Items shows at once.
    ''' </summary>
    Public Class ComboBoxItemsProvider
        Public ReadOnly Property Items As New ObservableCollection(Of Object)
    End Class

End Namespace

Namespace Infragistics.Controls.Editors

    Public Class SelectedColorChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A drop-down of the named colours of System.Windows.Media.Colors. SelectedColor starts as
    ''' black, so it is never Nothing, and any colour can be set from code.
    ''' </summary>
    Public Class XamColorPicker
        Inherits ComboBox

        Private Colore As Color? = Colors.Black

        Public Event SelectedColorChanged As EventHandler(Of SelectedColorChangedEventArgs)

        Public Sub New()
            DisplayMemberPath = "Name"
            ItemsSource = GetType(Colors).GetProperties(BindingFlags.Public Or BindingFlags.Static)
        End Sub

        Public Property SelectedColor As Color?
            Get
                Return Colore
            End Get
            Set(value As Color?)
                If Nullable.Equals(Colore, value) Then Return
                Colore = value
                SelectedItem = ItemsSource.Cast(Of PropertyInfo).FirstOrDefault(Function(p) Nullable.Equals(CType(p.GetValue(Nothing), Color?), value))
                RaiseEvent SelectedColorChanged(Me, New SelectedColorChangedEventArgs)
            End Set
        End Property

        Protected Overrides Sub OnSelectionChanged(e As SelectionChangedEventArgs)
            MyBase.OnSelectionChanged(e)
            If SelectedItem IsNot Nothing Then
                SelectedColor = CType(CType(SelectedItem, PropertyInfo).GetValue(Nothing), Color)
            End If
        End Sub
    End Class

End Namespace
