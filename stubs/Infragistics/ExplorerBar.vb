' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win.UltraWinExplorerBar):
' UltraExplorerBar as a scrolling panel that shows each group as a header button and the items of
' the selected group (of every group in ExplorerBar style) as buttons. Clicking an item raises
' ItemClick; choosing a group, by click or through Group.Selected, raises SelectedGroupChanged.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum UltraExplorerBarStyle
        ExplorerBar
        Listbar
    End Enum

    Public Enum GroupStyle
        [Default]
        LargeImages
        LargeImagesWithText
        LargeImagesWithTextBelow
        SmallImagesWithText
        Popup
        ControlContainer
    End Enum

    Public Class ItemAppearances
        Public Property Appearance As Infragistics.Win.Appearance
    End Class

    Public Class ItemSettings
        Public ReadOnly Property AppearancesLarge As New ItemAppearances
    End Class

    Public Class GroupSettings
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItem
        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Settings As New ItemSettings
        Public Property Group As UltraExplorerBarGroup
    End Class

    Public Class ItemsCollection
        Implements IEnumerable
        Private ReadOnly _group As UltraExplorerBarGroup
        Private ReadOnly _items As New List(Of UltraExplorerBarItem)

        Friend Sub New(ByVal group As UltraExplorerBarGroup)
            _group = group
        End Sub

        Public Sub AddRange(ByVal items As UltraExplorerBarItem())
            For Each it As UltraExplorerBarItem In items
                it.Group = _group
                _items.Add(it)
            Next
            If _group.ExplorerBar IsNot Nothing Then _group.ExplorerBar.ShowGroups()
        End Sub

        Public Sub Add(ByVal item As UltraExplorerBarItem)
            AddRange(New UltraExplorerBarItem() {item})
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class UltraExplorerBarGroup
        Friend ExplorerBar As UltraExplorerBar
        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Items As ItemsCollection

        Public Sub New()
            Items = New ItemsCollection(Me)
        End Sub

        Public Property Selected As Boolean
            Get
                Return ExplorerBar IsNot Nothing AndAlso ExplorerBar.SelectedGroup Is Me
            End Get
            Set(ByVal value As Boolean)
                If value AndAlso ExplorerBar IsNot Nothing Then ExplorerBar.SelectedGroup = Me
            End Set
        End Property
    End Class

    Public Class GroupsCollection
        Implements IEnumerable
        Private ReadOnly _bar As UltraExplorerBar
        Private ReadOnly _groups As New List(Of UltraExplorerBarGroup)

        Friend Sub New(ByVal bar As UltraExplorerBar)
            _bar = bar
        End Sub

        Public Sub AddRange(ByVal groups As UltraExplorerBarGroup())
            For Each g As UltraExplorerBarGroup In groups
                g.ExplorerBar = _bar
                _groups.Add(g)
            Next
            _bar.ShowGroups()
        End Sub

        Public Sub Add(ByVal group As UltraExplorerBarGroup)
            AddRange(New UltraExplorerBarGroup() {group})
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraExplorerBarGroup
            Get
                Return _groups(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _groups.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _groups.GetEnumerator()
        End Function
    End Class

    Public Class ItemEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As UltraExplorerBarItem

        Public Sub New(ByVal item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class GroupEventArgs
        Inherits EventArgs
        Public ReadOnly Property Group As UltraExplorerBarGroup

        Public Sub New(ByVal group As UltraExplorerBarGroup)
            Me.Group = group
        End Sub
    End Class

    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Private _selected As UltraExplorerBarGroup

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemEventArgs)
        Public Event SelectedGroupChanged(ByVal sender As Object, ByVal e As GroupEventArgs)

        Public ReadOnly Property Groups As GroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        Public Property ImageSizeLarge As Size
        Public Property Style As UltraExplorerBarStyle

        Public Sub New()
            Groups = New GroupsCollection(Me)
            AutoScroll = True
            BackColor = SystemColors.Window
        End Sub

        Public Property SelectedGroup As UltraExplorerBarGroup
            Get
                If _selected Is Nothing AndAlso Groups.Count > 0 Then _selected = Groups(0)
                Return _selected
            End Get
            Set(ByVal value As UltraExplorerBarGroup)
                If value Is SelectedGroup Then Return
                _selected = value
                ShowGroups()
                RaiseEvent SelectedGroupChanged(Me, New GroupEventArgs(value))
            End Set
        End Property

        ''' <summary>Lays out a header button per group and a button per shown item.</summary>
        Friend Sub ShowGroups()
            SuspendLayout()
            Controls.Clear()
            Dim y As Integer = 0
            Dim w As Integer = ClientSize.Width
            For Each g As UltraExplorerBarGroup In Groups
                Dim header As New Button()
                header.Text = g.Text
                header.Font = New Font(Font, FontStyle.Bold)
                header.SetBounds(0, y, w, 26)
                header.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                header.Tag = g
                AddHandler header.Click, AddressOf HeaderClick
                Controls.Add(header)
                y += header.Height
                If Style = UltraExplorerBarStyle.ExplorerBar OrElse g Is SelectedGroup Then
                    For Each it As UltraExplorerBarItem In g.Items
                        Dim b As New Button()
                        b.Text = it.Text
                        b.FlatStyle = FlatStyle.Flat
                        b.FlatAppearance.BorderSize = 0
                        b.SetBounds(0, y, w, 28)
                        Dim a As Infragistics.Win.Appearance = it.Settings.AppearancesLarge.Appearance
                        If a IsNot Nothing AndAlso TypeOf a.Image Is Image Then
                            ' Item images are always scaled to 24 by 24 pixels, and ImageSizeLarge
                            ' and GroupSettings.Style are held but never read, whereas the
                            ' Infragistics explorer bar sizes large item images by ImageSizeLarge.
                            b.Image = New Bitmap(CType(a.Image, Image), 24, 24)
                            b.ImageAlign = ContentAlignment.MiddleLeft
                            b.TextImageRelation = TextImageRelation.ImageBeforeText
                        End If
                        b.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                        b.Tag = it
                        AddHandler b.Click, AddressOf ItemButtonClick
                        Controls.Add(b)
                        y += b.Height
                    Next
                End If
            Next
            ResumeLayout()
        End Sub

        Private Sub HeaderClick(ByVal sender As Object, ByVal e As EventArgs)
            SelectedGroup = CType(CType(sender, Button).Tag, UltraExplorerBarGroup)
        End Sub

        Private Sub ItemButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ItemClick(Me, New ItemEventArgs(CType(CType(sender, Button).Tag, UltraExplorerBarItem)))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowGroups()
        End Sub
    End Class

End Namespace
