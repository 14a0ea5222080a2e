' Stand-in for the report viewer control (CrystalDecisions.Windows.Forms.CrystalReportViewer) on
' frmReportsViewer: a panel that shows its ReportSource's text objects, one line each, above a read-only grid
' of the bound table's rows. ActiveViewIndex, SelectionFormula and ViewTimeSelectionFormula only hold the
' designer's values.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.Panel

        Private ReadOnly lblText As New Label
        Private ReadOnly grdRows As New DataGridView
        Private mReportSource As Object

        Public Property ActiveViewIndex As Integer
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            lblText.AutoSize = True
            lblText.Dock = DockStyle.Top
            grdRows.Dock = DockStyle.Fill
            grdRows.ReadOnly = True
            grdRows.AllowUserToAddRows = False
            Controls.Add(grdRows)
            Controls.Add(lblText)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                ShowReport()
            End Set
        End Property

        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Sub ShowReport()
            Dim report As ReportDocument = TryCast(mReportSource, ReportDocument)
            If report Is Nothing Then
                lblText.Text = ""
                grdRows.DataSource = Nothing
                Return
            End If
            lblText.Text = String.Join(Environment.NewLine, report.ReportDefinition.ReportObjects.Select(Function(o) o.Text))
            grdRows.DataSource = report.Table
        End Sub

    End Class

End Namespace
