' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win and Infragistics.Win.Misc):
' the shared Appearance object and style enums, which only hold the values the designers give them,
' ValueListItem for option sets, and UltraLabel, UltraButton and UltraGroupBox built on the plain
' Windows Forms Label, Button and GroupBox.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        None
        Solid
        Dotted
        Etched
        Rounded1Etched
        Rounded2
        Rounded3
        Rounded4
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Horizontal
        Vertical
        Elliptical
    End Enum

    Public Enum GradientAlignment
        [Default]
        Element
    End Enum

    Public Enum TextTrimming
        [Default]
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        [Default]
        WindowsXPCommand
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
    End Enum

    ''' <summary>Colours, image and alignment that the designers set; controls read what they can show.</summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Image As Object
        Public Property TextHAlignAsString As String
        Public Property TextTrimming As TextTrimming
    End Class

    ''' <summary>One choice of an option set: the value it stands for and the text shown.</summary>
    Public Class ValueListItem
        Public Property DataValue As Object
        Public Property DisplayText As String
    End Class

    Public Class ValueListItemsCollection
        Inherits List(Of ValueListItem)
        Friend Changed As Action

        Public Overloads Sub AddRange(ByVal items As ValueListItem())
            MyBase.AddRange(items)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.Misc

    Public Class UltraLabel
        Inherits Label

        Private _appearance As Infragistics.Win.Appearance

        ''' <summary>Shows the appearance's colours and image on the label.</summary>
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Infragistics.Win.Appearance)
                _appearance = value
                If value Is Nothing Then Return
                If Not value.ForeColor.IsEmpty Then ForeColor = value.ForeColor
                If Not value.BackColor.IsEmpty Then BackColor = value.BackColor
                If TypeOf value.Image Is Image Then Image = CType(value.Image, Image)
            End Set
        End Property
    End Class

    Public Class UltraButton
        Inherits Button
    End Class

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property UseAppStyling As Boolean = True
        Public Property Appearance As Infragistics.Win.Appearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
