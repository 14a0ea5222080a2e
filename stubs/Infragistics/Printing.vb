' Stand-in for the Infragistics Windows Forms controls (Infragistics.Win.Printing,
' UltraGridPrintDocument and UltraWinGrid.ExcelExport): UltraGridPrintDocument is a PrintDocument
' that prints the shown columns and the rows of its Grid as a table, page after page;
' UltraPrintPreviewDialog and UltraPrintPreviewControl are the plain print preview dialog and
' control (the dialog draws a grid document's pages itself: Mono's preview prints only when a
' printer is installed); the Excel exporter is only a component the designer places.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGridPrintDocument
        Inherits PrintDocument

        Private _next As Integer

        Public Property Grid As UltraGrid

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>The pages drawn on images, without Print (which Mono refuses when no printer is installed).</summary>
        Friend Function PreviewPages() As List(Of Image)
            Dim pages As New List(Of Image)
            OnBeginPrint(New PrintEventArgs())
            Do
                Dim b As New Bitmap(850, 1100)
                Dim e As New PrintPageEventArgs(Graphics.FromImage(b), New Rectangle(75, 75, 700, 950), New Rectangle(0, 0, 850, 1100), Nothing)
                e.Graphics.Clear(Color.White)
                OnPrintPage(e)
                e.Graphics.Dispose()
                pages.Add(b)
                If Not e.HasMorePages Then Return pages
            Loop
        End Function

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            _next = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If Grid Is Nothing Then Return
            Dim cols As List(Of UltraGridColumn) = Grid.DisplayLayout.Bands(0).Columns.Cast(Of UltraGridColumn)().Where(Function(c) Not c.Hidden).ToList()
            If cols.Count = 0 Then Return
            Dim area As Rectangle = e.MarginBounds
            Dim total As Integer = cols.Sum(Function(c) If(c.Width > 0, c.Width, 100))
            Dim lineH As Integer = CInt(Grid.Font.GetHeight(e.Graphics)) + 4
            Using bold As New Font(Grid.Font, FontStyle.Bold)
                Dim y As Integer = area.Top
                PrintLine(e.Graphics, cols, total, area, y, lineH, bold, Function(c) c.Header.Caption)
                y += lineH
                e.Graphics.DrawLine(Pens.Black, area.Left, y, area.Right, y)
                While _next < Grid.Rows.Count AndAlso y + lineH <= area.Bottom
                    Dim r As UltraGridRow = Grid.Rows(_next)
                    PrintLine(e.Graphics, cols, total, area, y, lineH, Grid.Font, Function(c) r.Cells(c.Index).Text)
                    y += lineH
                    _next += 1
                End While
            End Using
            e.HasMorePages = _next < Grid.Rows.Count
        End Sub

        Private Shared Sub PrintLine(ByVal g As Graphics, ByVal cols As List(Of UltraGridColumn), ByVal total As Integer, ByVal area As Rectangle, ByVal y As Integer, ByVal h As Integer, ByVal font As Font, ByVal text As Func(Of UltraGridColumn, String))
            Dim x As Single = area.Left
            For Each c As UltraGridColumn In cols
                Dim w As Single = CSng(area.Width * If(c.Width > 0, c.Width, 100) / total)
                g.DrawString(text(c), font, Brushes.Black, New RectangleF(x, y, w - 2, h))
                x += w
            Next
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.Printing

    Public Class PreviewSettings
        Private ReadOnly _dialog As PrintPreviewDialog

        Friend Sub New(ByVal dialog As PrintPreviewDialog)
            _dialog = dialog
        End Sub

        Public Property Zoom As Double
            Get
                Return _dialog.PrintPreviewControl.Zoom
            End Get
            Set(ByVal value As Double)
                _dialog.PrintPreviewControl.Zoom = value
            End Set
        End Property
    End Class

    Public Class UltraPrintPreviewDialog
        Inherits PrintPreviewDialog

        Public ReadOnly Property PreviewSettings As PreviewSettings

        Public Sub New(ByVal container As IContainer)
            PreviewSettings = New PreviewSettings(Me)
            container.Add(Me)
        End Sub

        ''' <summary>Kept here rather than in the base preview, which would print it.</summary>
        Public Shadows Property Document As PrintDocument

        ''' <summary>After Load (where callers set the title), shows the pages of a grid document.</summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Dim doc As UltraWinGrid.UltraGridPrintDocument = TryCast(Document, UltraWinGrid.UltraGridPrintDocument)
            If doc Is Nothing Then Return
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace}
            For Each page As Image In doc.PreviewPages()
                panel.Controls.Add(New PictureBox With {.Image = page, .SizeMode = PictureBoxSizeMode.Zoom, .Size = New Size(425, 550)})
            Next
            PrintPreviewControl.Visible = False
            Controls.Add(panel)
            panel.BringToFront()
        End Sub
    End Class

    Public Class UltraPrintPreviewControl
        Inherits PrintPreviewControl
        Implements ISupportInitialize

        Public Property BackColorInternal As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
