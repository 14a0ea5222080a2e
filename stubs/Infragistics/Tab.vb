' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win.UltraWinTabControl):
' UltraTabControl as a panel with a strip of toggle buttons, one per visible tab, above the page
' area; the designer adds the UltraTabPageControl pages to Controls and ties each UltraTab to its
' page. Choosing a tab (click, Tab.Selected, SelectedTab) shows its page and raises ActiveTabChanged.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinTabControl

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Friend Control As UltraTabControl
        Private _visible As Boolean = True

        Public Property Key As String
        Public Property Text As String
        Public Property TabPage As UltraTabPageControl
        ''' <summary>
        ''' Appearance and ActiveAppearance are only held in this stub and never drawn: the strip
        ''' shows each tab as a plain toggle button with its Text, bold when selected, whereas
        ''' Infragistics paints tabs with these appearances.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ActiveAppearance As Infragistics.Win.Appearance

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                If Control IsNot Nothing Then Control.ShowTabs()
            End Set
        End Property

        Public Property Selected As Boolean
            Get
                Return Control IsNot Nothing AndAlso Control.SelectedTab Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso Control IsNot Nothing Then Control.SelectedTab = Me
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Implements IEnumerable
        Private ReadOnly _control As UltraTabControl
        Friend ReadOnly List As New List(Of UltraTab)

        Friend Sub New(ByVal control As UltraTabControl)
            _control = control
        End Sub

        Public Sub AddRange(ByVal tabs As UltraTab())
            For Each t As UltraTab In tabs
                t.Control = _control
                List.Add(t)
            Next
            _control.ShowTabs()
        End Sub

        Default Public ReadOnly Property Item(ByVal key As String) As UltraTab
            Get
                Return List.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class ActiveTabChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tab As UltraTab

        Public Sub New(ByVal tab As UltraTab)
            Me.Tab = tab
        End Sub
    End Class

    Public Class UltraTabControl
        Inherits Panel
        Implements ISupportInitialize

        Private Const StripHeight As Integer = 26
        Private ReadOnly _strip As New FlowLayoutPanel
        Private _selected As UltraTab
        Private _showing As Boolean

        Public Event ActiveTabChanged(ByVal sender As Object, ByVal e As ActiveTabChangedEventArgs)

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        ''' <summary>
        ''' Appearance and ImageTransparentColor are only held in this stub; nothing reads them to
        ''' paint the control, unlike Infragistics.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ImageTransparentColor As Color

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            _strip.WrapContents = False
            Controls.Add(_strip)
        End Sub

        Public Property SelectedTab As UltraTab
            Get
                Return _selected
            End Get
            Set(ByVal value As UltraTab)
                If value Is _selected Then Return
                _selected = value
                ShowTabs()
                RaiseEvent ActiveTabChanged(Me, New ActiveTabChangedEventArgs(value))
            End Set
        End Property

        ''' <summary>
        ''' ActiveTab is the same tab as SelectedTab in this stub, and setting it selects the tab
        ''' and raises ActiveTabChanged, whereas Infragistics keeps the active tab apart from the
        ''' selected one.
        ''' </summary>
        Public Property ActiveTab As UltraTab
            Get
                Return SelectedTab
            End Get
            Set(ByVal value As UltraTab)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>Rebuilds the strip and shows only the selected tab's page.</summary>
        Friend Sub ShowTabs()
            If _selected IsNot Nothing AndAlso Not _selected.Visible Then _selected = Nothing
            If _selected Is Nothing Then _selected = Tabs.List.FirstOrDefault(Function(t) t.Visible)
            _showing = True
            _strip.Controls.Clear()
            For Each t As UltraTab In Tabs.List
                If Not t.Visible Then Continue For
                Dim b As New RadioButton()
                b.Appearance = System.Windows.Forms.Appearance.Button
                b.AutoSize = True
                b.Text = t.Text
                b.Tag = t
                b.Checked = t Is _selected
                If b.Checked Then b.Font = New Font(Font, FontStyle.Bold)
                AddHandler b.CheckedChanged, AddressOf StripButtonChanged
                _strip.Controls.Add(b)
            Next
            _showing = False
            For Each c As Control In Controls
                If c IsNot _strip Then c.Visible = _selected IsNot Nothing AndAlso c Is _selected.TabPage
            Next
            PerformLayout()
        End Sub

        Private Sub StripButtonChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim b As RadioButton = CType(sender, RadioButton)
            If Not _showing AndAlso b.Checked Then SelectedTab = CType(b.Tag, UltraTab)
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot _strip Then e.Control.Visible = _selected IsNot Nothing AndAlso e.Control Is _selected.TabPage
        End Sub

        Protected Overrides Sub OnLayout(ByVal levent As LayoutEventArgs)
            _strip.SetBounds(0, 0, ClientSize.Width, StripHeight)
            For Each c As Control In Controls
                If c IsNot _strip Then c.SetBounds(0, StripHeight, ClientSize.Width, Math.Max(0, ClientSize.Height - StripHeight))
            Next
            MyBase.OnLayout(levent)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
