' Shared data-access helpers for mobile maintenance rows, configuration and default key/value
' settings, licence entries and asset depreciation records. Each writer follows one pattern: it
' creates a transaction, a typed dataset and an adapter, then either adds a row or loads the one
' row for a key or ID and changes it. It then pushes the change with the adapter's Update and
' commits. Any exception is logged through LogError and turned into False. Readers fill a typed
' dataset through an adapter or FillSelect; on error they log and return whatever dataset was
' assigned. MobileCheckOkayToWrite calls three other readers and needs the mobile asset, asset
' type and location datasets to be empty.
Option Strict Off
Option Explicit On

Imports ValtatiaAsset
Imports ValtatiaAsset.My.Resources

Partial Public Class clsDatabaseFunctions

#Region "Global Functions"

#Region "Mobile Functions"
    ''' <summary>
    ''' Loads the maintenance row for the ID, marks it deleted and lets the adapter's Update issue
    ''' the delete; the result is True only if all three steps succeed. An ID with no row makes the
    ''' (0) index throw, which is logged and gives False.
    ''' </summary>
    Public Shared Function MobileMaintenanceDelete(ByVal intMobileMaintenanceID As Long) As Boolean
        Dim blnReturn As Boolean = True
        Dim dsMobileMaintenance As New eaMobileMaintenanceDataSet
        Dim daMobileMaintenance As New eaMobileMaintenanceDataAdapter

        Try
            daMobileMaintenance.Fill(dsMobileMaintenance, intMobileMaintenanceID)
            dsMobileMaintenance.eaMobileMaintenance(0).Delete()
            daMobileMaintenance.Update(dsMobileMaintenance)

        Catch ex As Exception
            blnReturn = False
            LogError("MobileMaintenanceDelete " & ex.Message)
        End Try

        Return blnReturn
    End Function

    ''' <summary>
    ''' Fills a new typed dataset through the adapter's Fill without any key. On an exception the
    ''' error is logged and the dataset assigned so far is returned, possibly empty.
    ''' </summary>
    Public Shared Function MobileMaintenanceGetDataset() As DataSet
        Try
            MobileMaintenanceGetDataset = New eaMobileMaintenanceDataSet
            Dim daMobileMaintenanceGetDataset As New eaMobileMaintenanceDataAdapter
            daMobileMaintenanceGetDataset.Fill(MobileMaintenanceGetDataset)

        Catch ex As Exception
            LogError("MobileMaintenanceGetDataset " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the mobile asset, asset type and location datasets all come back with
    ''' no rows. The checks stop at the first table that holds rows, so later tables are not
    ''' queried, and any exception also yields False.
    ''' </summary>
    Public Shared Function MobileCheckOkayToWrite() As Boolean
        Dim blnReturn As Boolean = True
        Try


            Dim ds As DataSet = AssetMobileGetDataset("")

            If ds.Tables(0).Rows.Count > 0 Then
                ' Exit Function returns the function's own result, which is never assigned here
                ' and so is False, not blnReturn; both are False at this point, so a table with
                ' rows gives False.
                blnReturn = False
                Exit Function
            End If

            ds = AssetTypeMobileGetDataset("", "")
            If ds.Tables(0).Rows.Count > 0 Then
                blnReturn = False
                Exit Function
            End If

            ds = LocationMobileGetDataset()
            If ds.Tables(0).Rows.Count > 0 Then
                blnReturn = False
                Exit Function
            End If


        Catch ex As Exception
            blnReturn = False
            LogError("MobileCheckOkayToWrite " & ex.Message)
        End Try

        Return blnReturn

    End Function
#End Region

#Region "Configuration Functions"
    ''' <summary>
    ''' The configuration rows whose key starts with strKey ("UserDefined" gives UserDefined1 to
    ''' UserDefined15): ConfigurationKey, ConfigurationValue, ConfigurationPC.
    ''' </summary>
    Public Shared Function ConfigurationGetDataset(ByVal strKey As String) As DataSet
        Try
            ConfigurationGetDataset = New xConfigurationsDataSet
            ' LIKE with the key plus '%' matches every key that begins with strKey, so an empty
            ' key returns all rows, and a '%' or '_' inside strKey acts as a wildcard.
            FillSelect(ConfigurationGetDataset, "SELECT * FROM xConfigurations WHERE ConfigurationKey LIKE CONCAT(@p0, '%')", strKey)

        Catch ex As Exception
            LogError("ConfigurationGetDataset " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Adds one row with the key, value and PC and inserts it through the adapter. The transaction
    ''' is committed only after Update succeeds, and both the dataset and the transaction are
    ''' disposed in Finally whatever the outcome.
    ''' </summary>
    Public Shared Function ConfigurationInsert(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsConfiguration As New xConfigurationsDataSet
        Dim daConfiguration As New xConfigurationsDataAdapter

        Try
            ' The key is the primary key, so an existing key makes the insert fail with False.
            dsConfiguration.xConfigurations.AddxConfigurationsRow(strKey, strValue, strPC)
            daConfiguration.Update(dsConfiguration)
            trans.Commit()
            ConfigurationInsert = True

        Catch ex As Exception
            ConfigurationInsert = False
            LogError("ConfigurationInsert " & ex.Message)
        Finally
            dsConfiguration.Dispose()
            trans.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Sets value and PC of the row with this key. An unknown key returns False.
    ''' </summary>
    Public Shared Function ConfigurationUpdate(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsConfiguration As New xConfigurationsDataSet
        Dim daConfiguration As New xConfigurationsDataAdapter

        Try
            ' Fill with the key loads that key's row, so index 0 is the row to change; both
            ' columns are set before a single Update writes them together, and commit follows only
            ' if that Update succeeds.
            daConfiguration.Fill(dsConfiguration, strKey)
            dsConfiguration.xConfigurations(0).ConfigurationValue = strValue
            dsConfiguration.xConfigurations(0).ConfigurationPC = strPC
            daConfiguration.Update(dsConfiguration)
            trans.Commit()
            ConfigurationUpdate = True

        Catch ex As Exception
            ConfigurationUpdate = False
            LogError("ConfigurationUpdate " & ex.Message)
        Finally
            dsConfiguration.Dispose()
            trans.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Inserts the default as a new row with its key and value. The commit runs only after the
    ''' adapter's Update succeeds; any error is logged and gives False.
    ''' </summary>
    Public Shared Function DefaultInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsDefaults As New xDefaultsDataSet
        Dim daDefaults As New xDefaultsDataAdapter

        Try
            dsDefaults.xDefaults.AddxDefaultsRow(strKey, strValue)
            daDefaults.Update(dsDefaults)
            trans.Commit()
            DefaultInsert = True

        Catch ex As Exception
            DefaultInsert = False
            LogError("DefaultInsert " & ex.Message)
        Finally
            dsDefaults.Dispose()
            trans.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Finds the default by its ID, not by its key, so the key itself can be renamed here along
    ''' with the value. An ID with no row throws on the (0) index and gives False.
    ''' </summary>
    Public Shared Function DefaultUpdate(ByVal intDefaultID As Long, ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsDefaults As New xDefaultsDataSet
        Dim daDefaults As New xDefaultsDataAdapter

        Try
            daDefaults.Fill(dsDefaults, intDefaultID)
            dsDefaults.xDefaults(0).DefaultKey = strKey
            dsDefaults.xDefaults(0).DefaultValue = strValue
            daDefaults.Update(dsDefaults)
            trans.Commit()
            DefaultUpdate = True

        Catch ex As Exception
            DefaultUpdate = False
            LogError("DefaultUpdate " & ex.Message)
        Finally
            dsDefaults.Dispose()
            trans.Dispose()
        End Try

    End Function
#End Region

#Region "License Functions"
    ''' <summary>
    ''' Licence rows (0 field, 1 value, both encrypted) whose field is strField and whose value
    ''' contains strValue; an empty argument matches any. The comparison is case-sensitive, as the
    ''' encrypted texts are.
    ''' </summary>
    Public Shared Function LicenseGetDataset(ByVal strField As String, ByVal strValue As String) As DataSet
        Try
            LicenseGetDataset = New xLicensesDataSet
            ' Each "= ''" test turns its filter off for an empty argument, and INSTR > 0 accepts a
            ' match at any position. Example: strField "" and strValue "Ab" return every row whose
            ' value contains "Ab" anywhere, but not a row holding only "ab".
            FillSelect(LicenseGetDataset, "SELECT * FROM xLicenses WHERE (@p0 = '' OR LicenseField = BINARY @p0) AND (@p1 = '' OR INSTR(BINARY LicenseValue, @p1) > 0)", strField, strValue)

        Catch ex As Exception
            LogError("LicenseGetDataset " & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Stores strValue under strField: the field's row is updated when there is one, else a row is
    ''' added, so a renewed key leaves one row per field for CheckNumberOfPCs to find.
    ''' </summary>
    Public Shared Function LicenseInsert(ByVal strField As String, ByVal strValue As String) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsLicense As New xLicensesDataSet
        Dim daLicense As New xLicensesDataAdapter

        Try
            ' BINARY compares the field byte for byte, so fields differing only in case count as
            ' different rows. If several rows share the field, only the first one loaded is
            ' overwritten.
            FillSelect(dsLicense, "SELECT * FROM xLicenses WHERE LicenseField = BINARY @p0", strField)
            If dsLicense.xLicenses.Rows.Count > 0 Then
                dsLicense.xLicenses(0).LicenseValue = strValue
            Else
                dsLicense.xLicenses.AddxLicensesRow(strField, strValue)
            End If
            ' One Update call writes either the changed row or the new one; the commit follows
            ' only if it succeeds.
            daLicense.Update(dsLicense)
            trans.Commit()
            LicenseInsert = True

        Catch ex As Exception
            LicenseInsert = False
            LogError("LicenseInsert " & ex.Message)
        Finally
            dsLicense.Dispose()
            trans.Dispose()
        End Try

    End Function
#End Region

#Region "Depreciation Functions"
    Public Shared Function DepreciationGetDataset(ByVal intAssetID As Long) As DataSet
        'summary   : fill grid with resutl of selection
        'returns   : DataSet
        Try
            DepreciationGetDataset = New vwDepreciationByAssetNoDataSet
            Dim daDepreciationGetDataset As New vwDepreciationByAssetNoDataAdapter
            ' The asset ID is narrowed with CInt, so an ID above Integer.MaxValue, for example
            ' 3000000000, throws an OverflowException. The exception is logged and the dataset is
            ' returned empty.
            daDepreciationGetDataset.Fill(DepreciationGetDataset, CInt(intAssetID))

        Catch ex As Exception
            LogError("DepreciationGetDataset " & ex.Message)
        End Try

    End Function

    Public Shared Function DepreciationInsert(ByVal strPurchaseOrder As String, ByVal intAssetID As Long, ByVal decPurchaseCost As Decimal, ByVal decSalvageValue As Decimal, ByVal datePurchaseDate As Date, ByVal intPeriodMonths As Integer, ByVal decCurrentValue As Decimal) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsDepreciation As New eaDepreciationDataSet
        Dim daDepreciation As New eaDepreciationDataAdapter

        Try
            ' Date.Now is read separately for two of the row's date arguments, so both hold the
            ' time of the call, while datePurchaseDate is stored exactly as passed; intAssetID
            ' ties the new row to its asset.
            dsDepreciation.eaDepreciation.AddeaDepreciationRow(strPurchaseOrder, Date.Now, datePurchaseDate, Date.Now, decPurchaseCost, decSalvageValue, intAssetID, intPeriodMonths, decCurrentValue)
            daDepreciation.Update(dsDepreciation)
            trans.Commit()
            DepreciationInsert = True

        Catch ex As Exception
            DepreciationInsert = False
            LogError("DepreciationInsert " & ex.Message)
        Finally
            dsDepreciation.Dispose()
            trans.Dispose()
        End Try

    End Function

    Public Shared Function DepreciationUpdate(ByVal strPurchaseOrder As String, ByVal intDepreciationID As Long, ByVal decPurchaseCost As Decimal, ByVal decSalvageValue As Decimal, ByVal datePurchaseDate As Date, ByVal intPeriodMonths As Integer, ByVal decCurrentValue As Decimal) As Boolean
        Dim trans As New DeklaritTransaction
        Dim dsDepreciation As New eaDepreciationDataSet
        Dim daDepreciation As New eaDepreciationDataAdapter

        Try
            ' Loads the record by depreciation ID, not asset ID. Only the six columns set below
            ' change, and every other column, such as the asset link, keeps its stored value; an
            ' ID with no row throws on index 0 and gives False.
            daDepreciation.Fill(dsDepreciation, intDepreciationID)
            dsDepreciation.eaDepreciation(0).DepreciationPurchaseCost = decPurchaseCost
            dsDepreciation.eaDepreciation(0).DepreciationPurchaseDate = datePurchaseDate
            dsDepreciation.eaDepreciation(0).DepreciationPurchaseOrder = strPurchaseOrder
            dsDepreciation.eaDepreciation(0).DepreciationSalvageValue = decSalvageValue
            dsDepreciation.eaDepreciation(0).DepreciationPeriod = intPeriodMonths
            dsDepreciation.eaDepreciation(0).DepreciationCurrentValue = decCurrentValue
            daDepreciation.Update(dsDepreciation)

            trans.Commit()
            DepreciationUpdate = True

        Catch ex As Exception
            DepreciationUpdate = False
            LogError("DepreciationUpdate " & ex.Message)
        Finally
            dsDepreciation.Dispose()
            trans.Dispose()
        End Try

    End Function
#End Region

#End Region

End Class
