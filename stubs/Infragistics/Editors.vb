' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win.UltraWinEditors and
' Infragistics.Win.UltraWinSchedule): text, currency, check, option-set, picture and combo editors
' and the calendar combo, each built on the matching plain Windows Forms control and holding the
' Text / Value / Checked the forms read and write.
Imports System.ComponentModel
Imports System.Globalization
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraTextEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A text box whose Value is the Decimal its text reads as (0 when it reads as none).</summary>
    Public Class UltraCurrencyEditor
        Inherits TextBox
        Implements ISupportInitialize

        Public Property Value As Decimal
            Get
                Dim d As Decimal
                If Decimal.TryParse(Text, NumberStyles.Currency, CultureInfo.CurrentCulture, d) Then Return d
                Return 0D
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString("0.00")
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraCheckEditor
        Inherits CheckBox

        Public Event AfterCheckStateChanged As EventHandler

        Protected Overrides Sub OnCheckStateChanged(ByVal e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseEvent AfterCheckStateChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A column of radio buttons, one per item; Value is the DataValue of the checked one.</summary>
    Public Class UltraOptionSet
        Inherits Panel
        Implements ISupportInitialize

        Private _checkedIndex As Integer = -1
        Private _spacing As Integer

        Public Event ValueChanged As EventHandler

        Public ReadOnly Property Items As New ValueListItemsCollection
        Public Property ItemAppearance As Infragistics.Win.Appearance
        Public Property UseFlatMode As DefaultableBoolean
        Public Shadows Property BorderStyle As UIElementBorderStyle

        Public Sub New()
            Items.Changed = AddressOf MakeButtons
        End Sub

        Public Property ItemSpacingVertical As Integer
            Get
                Return _spacing
            End Get
            Set(ByVal value As Integer)
                _spacing = value
                MakeButtons()
            End Set
        End Property

        Private Sub MakeButtons()
            Controls.Clear()
            Dim y As Integer = 0
            For i As Integer = 0 To Items.Count - 1
                Dim rb As New RadioButton()
                rb.Text = Items(i).DisplayText
                rb.AutoSize = True
                rb.Location = New Point(0, y)
                rb.Checked = (i = _checkedIndex)
                rb.Tag = i
                AddHandler rb.CheckedChanged, AddressOf ButtonChanged
                Controls.Add(rb)
                y += rb.PreferredSize.Height + _spacing
            Next
        End Sub

        Private Sub ButtonChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim rb As RadioButton = CType(sender, RadioButton)
            If rb.Checked Then CheckedIndex = CInt(rb.Tag)
        End Sub

        Public Property CheckedIndex As Integer
            Get
                Return _checkedIndex
            End Get
            Set(ByVal value As Integer)
                If value = _checkedIndex Then Return
                _checkedIndex = value
                For Each rb As RadioButton In Controls
                    rb.Checked = (CInt(rb.Tag) = value)
                Next
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public ReadOnly Property CheckedItem As ValueListItem
            Get
                Return If(_checkedIndex >= 0 AndAlso _checkedIndex < Items.Count, Items(_checkedIndex), Nothing)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return If(CheckedItem Is Nothing, Nothing, CheckedItem.DataValue)
            End Get
            Set(ByVal value As Object)
                CheckedIndex = Items.FindIndex(Function(it) Object.Equals(it.DataValue, value) OrElse (value IsNot Nothing AndAlso it.DataValue IsNot Nothing AndAlso it.DataValue.ToString() = value.ToString()))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(CheckedItem Is Nothing, "", CheckedItem.DisplayText)
            End Get
            Set(ByVal value As String)
                CheckedIndex = Items.FindIndex(Function(it) it.DisplayText = value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Property BorderShadowColor As Color

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
    End Class

    ''' <summary>Bound and used like the UltraCombo.</summary>
    Public Class UltraComboEditor
        Inherits Infragistics.Win.UltraWinGrid.UltraCombo
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    Public Class DateButton
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>
    ''' A DateTimePicker whose Value is an Object: a date, or Nothing / DBNull when no date is set
    ''' (then it shows blank).
    ''' </summary>
    Public Class UltraCalendarCombo
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _value As Object = Date.Today
        Private _format As String
        Private _setting As Boolean

        Public Shadows Event ValueChanged As EventHandler

        ''' <summary>
        ''' Date buttons added here have no members and are never shown, whereas the Infragistics
        ''' calendar combo shows its date buttons in the drop-down; NonAutoSizeHeight is likewise
        ''' only held and never sets the height.
        ''' </summary>
        Public ReadOnly Property DateButtons As New List(Of CalendarCombo.DateButton)
        Public Property NonAutoSizeHeight As Integer

        Public Shadows Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is String AndAlso IsDate(value) Then value = CDate(value)
                If Object.Equals(value, _value) Then Return
                _value = value
                _setting = True
                If TypeOf value Is Date Then MyBase.Value = CDate(value)
                ShowFormat()
                _setting = False
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The date format string the designer gives (e.g. "dddd  , dd/MM/yyyy").</summary>
        Public Shadows Property Format As String
            Get
                Return _format
            End Get
            Set(ByVal value As String)
                _format = value
                ShowFormat()
            End Set
        End Property

        Private Sub ShowFormat()
            If Not TypeOf _value Is Date Then
                MyBase.Format = DateTimePickerFormat.Custom
                CustomFormat = " "
            ElseIf String.IsNullOrEmpty(_format) Then
                MyBase.Format = DateTimePickerFormat.Short
            Else
                MyBase.Format = DateTimePickerFormat.Custom
                CustomFormat = _format
            End If
        End Sub

        Public Overrides Property Text As String
            Get
                Return If(TypeOf _value Is Date, MyBase.Text, "")
            End Get
            Set(ByVal value As String)
                Me.Value = If(IsDate(value), CObj(CDate(value)), Nothing)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            If Not _setting Then Value = MyBase.Value
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
