' Declares part of a Windows Form's fields: Infragistics button, label, text and currency editor
' controls exposed as Friend WithEvents members, plus two private string variables that any method
' of the class can share.
Imports System.ServiceProcess
Imports System.Data.SqlClient
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAssetEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of this class handle the control's events through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents btnReadTag As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPeriod As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ceCurrentValue As Infragistics.Win.UltraWinEditors.UltraCurrencyEditor
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblYearConverions As Infragistics.Win.Misc.UltraLabel

#Region "Variables"

    ''' <summary>
    ''' These strings start as Nothing until assigned, so code that reads them must allow for that.
    ''' </summary>
    Private gAssetTypeDescription As String
    Private strAssetCodeTemp As String

#End Region

End Class
