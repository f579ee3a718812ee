' Stand-in for the IXREZO.Framework.Components.Controls library, which cannot be had: only the
' members the program uses, built on the standard Windows Forms controls.
Namespace IXREZO.Framework.Components.Controls

    Public Enum DockState
        DockLeft
        Document
    End Enum

    Public Enum DocumentStyles
        DockingSdi
    End Enum

    Public Class SplittContainer
        Inherits SplitContainer
        Public Property SplitterColorStart As Color
        Public Property SplitterColorEnd As Color
    End Class

    ''' <summary>Docking host: a left pane of tabs that left windows share, and a document area that fills the rest.</summary>
    Public Class DockContainer
        Inherits Panel
        Public Property DocumentStyle As DocumentStyles
        Public Property ActiveAutoHideContent As Object
        Public Property DockLeftPortion As Double
        Public Property DockRightPortion As Double
        Public Property DockTopPortion As Double
        Public Property DockBottomPortion As Double
        Public Property ShowDocumentIcon As Boolean
        Friend ReadOnly LeftPane As New TabControl With {.Dock = DockStyle.Left}
        Friend ReadOnly DocumentPane As New Panel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(DocumentPane)
            Controls.Add(New Splitter With {.Dock = DockStyle.Left})
            Controls.Add(LeftPane)
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            LeftPane.Width = CInt(Width * DockLeftPortion)
            MyBase.OnSizeChanged(e)
        End Sub
    End Class

    Public Class DockableWindow
        Inherits Form
        Public Property TabText As String

        Public Overloads Sub Show(ByVal container As DockContainer, ByVal state As DockState)
            TopLevel = False
            FormBorderStyle = FormBorderStyle.None
            Dock = DockStyle.Fill
            If state = DockState.DockLeft Then
                Dim page As New TabPage(TabText)
                container.LeftPane.TabPages.Add(page)
                Parent = page
            Else
                Parent = container.DocumentPane
            End If
            Show()
        End Sub
    End Class

End Namespace

Namespace IXREZO.Framework.Components.Controls.Windows.Forms

    Public Enum AreaHeaderStyle
        Alternative
        Office
    End Enum

    Public Class HeaderStrip
        Inherits ToolStrip
        Public Property HeaderStyle As AreaHeaderStyle

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    Public Class TabStrip
        Inherits TabControl
        Public Property ChangeSystemRender As Boolean

        Public Property SelectedItem As TabStripItem
            Get
                Return CType(SelectedTab, TabStripItem)
            End Get
            Set(ByVal value As TabStripItem)
                SelectedTab = value
            End Set
        End Property
    End Class

    Public Class TabStripItem
        Inherits TabPage
        Public Property CanClose As Boolean
        Public Property DrawState As DrawItemState
    End Class

End Namespace
