' Stand-in for Infragistics' WPF ribbon, which no package registry here serves: only the members
' Timer calls, drawn with the plain WPF controls underneath.
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://infragistics.com/Ribbon", "Infragistics.Windows.Ribbon")>

Namespace Infragistics.Windows.Ribbon

    ''' <summary>
    ''' The ribbon: a tab strip whose Tabs are RibbonTabItem.
    ''' </summary>
    Public Class XamRibbon
        Inherits TabControl

        Public ReadOnly Property Tabs As ItemCollection
            Get
                Return Items
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A tab whose groups stand side by side.
    ''' </summary>
    <ContentProperty("Groups")>
    Public Class RibbonTabItem
        Inherits TabItem

        Private ReadOnly Pannello As New StackPanel With {.Orientation = Orientation.Horizontal}

        Public Sub New()
            Content = Pannello
        End Sub

        Public ReadOnly Property Groups As UIElementCollection
            Get
                Return Pannello.Children
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A captioned box of tools and other controls.
    ''' </summary>
    <ContentProperty("Items")>
    Public Class RibbonGroup
        Inherits GroupBox

        Private ReadOnly Pannello As New StackPanel With {.Orientation = Orientation.Horizontal}

        Public Sub New()
            Content = Pannello
        End Sub

        Public Property Caption As Object
            Get
                Return Header
            End Get
            Set(value As Object)
                Header = value
            End Set
        End Property

        Public ReadOnly Property Items As UIElementCollection
            Get
                Return Pannello.Children
            End Get
        End Property
    End Class

    Public Class ButtonTool
        Inherits Button

        Public Property Caption As Object
            Get
                Return Content
            End Get
            Set(value As Object)
                Content = value
            End Set
        End Property
    End Class

    Public Class ToggleButtonTool
        Inherits ToggleButton

        Public Property Caption As Object
            Get
                Return Content
            End Get
            Set(value As Object)
                Content = value
            End Set
        End Property
    End Class

    Public Class CheckBoxTool
        Inherits CheckBox

        Public Property Caption As Object
            Get
                Return Content
            End Get
            Set(value As Object)
                Content = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Shows its Content; the Caption is its tooltip.
    ''' </summary>
    Public Class LabelTool
        Inherits Label

        Public Property Caption As Object
            Get
                Return ToolTip
            End Get
            Set(value As Object)
                ToolTip = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A drop-down that lists the Items of its ItemsProvider; the Caption is its tooltip.
    ''' </summary>
    Public Class ComboEditorTool
        Inherits ComboBox

        Private Provider As Editors.ComboBoxItemsProvider

        Public Property Caption As Object
            Get
                Return ToolTip
            End Get
            Set(value As Object)
                ToolTip = value
            End Set
        End Property

        Public Property ItemsProvider As Editors.ComboBoxItemsProvider
            Get
                Return Provider
            End Get
            Set(value As Editors.ComboBoxItemsProvider)
                Provider = value
                ItemsSource = value.Items
            End Set
        End Property
    End Class

End Namespace
