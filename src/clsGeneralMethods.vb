' Moves asset records between a handheld device's SQL CE database and the desktop database, and
' also provides import, export, image and depreciation helpers. Inbound sync runs in two stages.
' First, SynchFromMobileDeviceData copies each device staging table into desktop staging through
' clsDatabaseFunctions and empties the device table. Then RunAllFromMobileSynchs reads those
' staged rows, applies moves, check-ins, check-outs, disposals, audits and maintenance to assets,
' writes transaction records and deletes each staged row. SynchToMobileDeviceData goes the other
' way, emptying device tables and refilling them from desktop queries, and both sync chains stop
' at the first step that returns False.
Imports System.Data
Imports System.IO
Imports System.Data.OleDb
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Primeworks.DesktopSqlCe
Imports ValtatiaAsset

''' <summary>
''' The instance methods read and write files, while the Shared ones hold the sync, image, text and
''' desktop database helpers.
''' </summary>
Public Class clsGeneralMethods

    ''' <summary>
    ''' Reads only the worksheet named sheet1 through ExcelDataReader. Returns Nothing
    ''' after a message when the file is missing or the read fails, so callers must test for
    ''' Nothing.
    ''' </summary>
    Function ReadExcelIntoDataset(ByVal file As String) As DataSet

        Dim ds = New DataSet

        'Check that there's a file there
        If Not System.IO.File.Exists(file) Then
            MessageBox.Show("The file provided doesn't exist. Please check the name and try again")
            ' Leaving here assigns no return value, so the function returns Nothing, the same
            ' failure value the Catch sets.
            Exit Function
        Else

            Try
                ' The first row of sheet1 names the columns, as the provider's header row did.
                Using stream As FileStream = System.IO.File.OpenRead(file), reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(stream)
                    ' Walks the worksheets forward until one whose lowercased name is sheet1, so
                    ' Sheet1 and SHEET1 also match. NextResult returning False ends the walk when
                    ' no further sheet exists.
                    Do While LCase(reader.Name) <> "sheet1" AndAlso reader.NextResult() : Loop
                    Dim dt As DataTable = ds.Tables.Add()
                    ' This first Read consumes the header row, so the loop below starts at the
                    ' first data row.
                    reader.Read()
                    ' Each header cell becomes a column name through CStr. A repeated header name
                    ' makes Columns.Add throw, and the Catch turns that into a message and a
                    ' Nothing result.
                    For i As Integer = 0 To reader.FieldCount - 1 : dt.Columns.Add(CStr(reader.GetValue(i))) : Next
                    Do While reader.Read()
                        ' The columns were added without a type, so they are String columns and
                        ' each cell value is stored as text. Each row supplies FieldCount values,
                        ' one per column made from the header.
                        dt.Rows.Add(Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetValue(i)).ToArray())
                    Loop
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' Nothing tells the caller the read failed, and the message has already been
                ' shown.
                ds = Nothing
            End Try

            Return ds

        End If

    End Function

    ''' <summary>
    ''' Accepts a header of 8 or 9 names and returns True only when all eight required names appear
    ''' and no other non-empty name does. It never returns False, because every failure throws.
    ''' Names are lowercased but not trimmed, so a name with a leading space counts as unknown.
    ''' Blank entries are skipped, so a ninth blank column from a trailing delimiter passes.
    ''' Example: Site,Location,Department,Category,Type,Asset Number,Serial Number,Additional
    ''' Information sets all eight flags and returns True. Flags are only ever set, so a repeated
    ''' required name in the ninth slot also passes.
    ''' </summary>
    Private Function CheckHeader(ByVal arrNames() As String) As Boolean

        Dim TakeCare As Boolean = False
        Dim Site As Boolean = False
        Dim Location As Boolean = False
        Dim Department As Boolean = False
        Dim Category As Boolean = False
        Dim [Type] As Boolean = False
        Dim AssetNumber As Boolean = False
        Dim SerialNumber As Boolean = False
        Dim AdditionalInformation As Boolean = False

        Dim correctStructure As Boolean = True

        ' Only lengths of exactly 8 and 9 get past this check, which runs before any name is read.
        If arrNames.Length < 8 Or arrNames.Length >= 10 Then
            'err
            Throw New Exception("Number of columns do not match...")
        End If

        For i As Integer = 0 To arrNames.Length - 1

            Dim comparestr As String = arrNames(i)
            comparestr = LCase(comparestr)
            If Not String.IsNullOrEmpty(comparestr) Then
                Select Case comparestr
                    Case "site"
                        Site = True
                    Case "location"
                        Location = True
                    Case "department"
                        Department = True
                    Case "category"
                        Category = True
                    Case "type"
                        [Type] = True
                    Case "asset number"
                        AssetNumber = True
                    Case "serial number"
                        SerialNumber = True
                    Case "additional information"
                        AdditionalInformation = True
                    Case Else
                        ' An unknown name does not stop the loop. It only clears correctStructure,
                        ' so the final check fails and throws.
                        correctStructure = False
                End Select
            End If
        Next

        ' Needs all eight name flags set and correctStructure still True, meaning no unknown name
        ' was seen.
        If correctStructure = True And Site = True And Location = True And Department = True And Category = True And [Type] = True And AssetNumber = True And SerialNumber = True And AdditionalInformation = True Then
            Return True
        Else
            'err
            Throw New Exception("Column names do not match...")
        End If

    End Function

    ''' <summary>
    ''' Loads a delimited text file into a table named mTablename after CheckHeader validates the
    ''' header line. Each character of delimiter acts as a separator, because it is passed through
    ''' ToCharArray. Any exception, including a header rejected by CheckHeader, is shown as a File
    ''' Validation Error and the method returns Nothing.
    ''' </summary>
    Function ConvertcsvToDataset(ByVal mFile As String, ByVal mTablename As String, ByVal delimiter As String) As DataSet

        Dim csv As String
        'Read list of name of the columns
        Dim arrNames() As String
        Dim arrRows() As String

        'Read the file
        Dim ds As New DataSet
        ' The reader is opened before the Try, so a missing or locked file throws to the caller
        ' instead of reaching the message below.
        Dim sr As New StreamReader(mFile)

        Try


            'Read the first Line in the text file.
            arrNames = sr.ReadLine.Split(delimiter.ToCharArray)

            ds.Tables.Add(mTablename)
            ' CheckHeader either returns True or throws, so the body below runs whenever the
            ' header is accepted.
            If CheckHeader(arrNames) Then
                For Each strColumnName As String In arrNames
                    Dim allset As Boolean = False
                    Dim appendstr As String = ""
                    Dim count As Integer = 0
                    ' Builds a unique column name by removing #, apostrophe, ampersand and double
                    ' quote, and trying the suffixes _1, _2 and so on when the name is taken.
                    ' Example: two Site headers give the columns Site and Site_1. Columns.Contains
                    ' ignores case, so a later site also becomes site_1.
                    Do While allset = False
                        Dim appendedstr As String = strColumnName & appendstr
                        If Not String.IsNullOrEmpty(appendedstr) Then
                            appendedstr = appendedstr.Replace("#", "")
                            appendedstr = appendedstr.Replace("'", "")
                            appendedstr = appendedstr.Replace("&", "")
                            appendedstr = appendedstr.Replace("""", "")

                            If Not ds.Tables(mTablename).Columns.Contains(appendedstr) Then
                                ds.Tables(mTablename).Columns.Add(appendedstr)
                                allset = True
                            Else
                                count = count + 1
                                appendstr = "_" & count.ToString
                            End If
                        Else
                            ' A blank header name ends the column loop, so no column is made for
                            ' any header name after it.
                            Exit For
                        End If
                    Loop
                Next

                ' Everything after the header is read at once and split on carriage returns only,
                ' so with CRLF line ends each later line keeps a leading line feed. Example: a,b
                ' CR LF c,d yields a,b and then LF c,d.
                csv = sr.ReadToEnd
                arrRows = csv.Split(vbCr.ToCharArray)

                For Each strRow As String In arrRows
                    Dim strLine As String = strRow.Replace("""", "")
                    ' A line shorter than five characters ends the import instead of being
                    ' skipped. The lone line feed left after a final CRLF therefore stops the loop
                    ' without adding a row, and any data after a short line is ignored.
                    If String.IsNullOrEmpty(strLine) Or strLine.Length < 5 Then
                        Exit For
                    Else
                        Dim csvLines() As String = strLine.Split(delimiter.ToCharArray)
                        Dim csvLine As String
                        ' Fields are joined back only up to the first empty one, so an empty field
                        ' cuts the row there. Example: A,,C keeps only A, and the row's remaining
                        ' columns are left null.
                        For p = 0 To csvLines.Length - 1
                            If String.IsNullOrEmpty(csvLines(p).ToString) Then
                                Exit For
                            Else
                                ' csvLine starts as Nothing and is reset to an empty string after
                                ' each row, and IsNullOrEmpty treats both as the start of a new
                                ' line.
                                If String.IsNullOrEmpty(csvLine) Then
                                    ' Only the first field goes through StripControlChars, which
                                    ' removes the leading line feed left by splitting on carriage
                                    ' returns. With KeepCRLF False, CR and LF are dropped too.
                                    csvLine = StripControlChars(csvLines(p).ToString, False)
                                Else
                                    csvLine = csvLine & New String(delimiter.ToCharArray) & csvLines(p).ToString
                                End If

                            End If
                        Next
                        ' The rebuilt line is split again. If it has more fields than the table
                        ' has columns, Rows.Add throws and the whole import returns Nothing.
                        Dim arrNewLine() As String = csvLine.Split(delimiter.ToCharArray)
                        ds.Tables(mTablename).Rows.Add(arrNewLine)
                        csvLine = ""
                    End If
                Next
            End If
        Catch ex As Exception
            ds = Nothing
            MessageBox.Show(ex.Message, "File Validation Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs on success and failure alike, closing the file that was opened before the Try.
            sr.Close()
            sr.Dispose()
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Writes the first table of ds as comma-separated text, overwriting strFileName. The output is
    ''' a header line of quoted column names followed by one line per row, with every value joined
    ''' in as text between double quotes. Errors are shown as a message prefixed with the method
    ''' name and are not rethrown.
    ''' </summary>
    Public Sub WritetocsvFile(ByVal strFileName As String, ByVal ds As DataSet)
        Try
            Using sw As New StreamWriter(strFileName, False)
                Dim ColumnLine As String
                Dim dataLine As String
                For j As Integer = 0 To ds.Tables(0).Columns.Count - 1
                    ' ColumnLine starts as Nothing, so the first name is written without a leading
                    ' comma and later names with one.
                    If String.IsNullOrEmpty(ColumnLine) Then
                        ColumnLine = """" & ds.Tables(0).Columns(j).ColumnName & """"
                    Else
                        ColumnLine = ColumnLine & ",""" & ds.Tables(0).Columns(j).ColumnName & """"
                    End If
                Next
                sw.WriteLine(ColumnLine)

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    For k As Integer = 0 To ds.Tables(0).Columns.Count - 1
                        If String.IsNullOrEmpty(dataLine) Then
                            dataLine = """" & ds.Tables(0).Rows(i).Item(k) & """"
                        Else
                            dataLine = dataLine & ",""" & ds.Tables(0).Rows(i).Item(k) & """"
                        End If
                    Next
                    sw.WriteLine(dataLine)
                    ' Cleared so that the next row starts without a leading comma.
                    dataLine = ""
                Next
                sw.Close()
            End Using

        Catch ex As Exception
            MessageBox.Show("WritetocsvFile - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a whole file into a byte array sized from FileInfo.Length. On any error a message is
    ''' shown and the result is Nothing, because bytePicture is never assigned. Convert.ToInt32
    ''' throws for files longer than Int32.MaxValue bytes, which takes the same path.
    ''' </summary>
    Public Shared Function ReadImageToByteArray(ByVal strFileName As String) As Byte()

        Dim finfo As System.IO.FileInfo
        Dim fs As System.IO.FileStream
        Dim numBytes As Long
        Dim bytePicture As Byte()

        fs = Nothing

        Try

            fs = New System.IO.FileStream(strFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

            finfo = New System.IO.FileInfo(strFileName)

            numBytes = Convert.ToInt32(finfo.Length)

            ' For a zero-length file numBytes is 0, and ReDim to -1 gives an empty array, so an
            ' empty file returns an empty array rather than Nothing.
            ReDim bytePicture(numBytes - 1)

            fs.Read(bytePicture, 0, numBytes)

        Catch ex As Exception

            ' Catch possible errors            
            MessageBox.Show("Error reading image to array :" & ex.Message)

        Finally
            ' Close the file stream
            If fs IsNot Nothing Then
                ' Closed in the Finally so the file handle is released whether or not the read
                ' succeeded.
                fs.Close()
            End If

        End Try

        ' Return the array of bytes

        Return bytePicture

    End Function

    ''' <summary>
    ''' Builds an Image from bytes through a MemoryStream. Image.FromStream needs its stream to stay
    ''' open for the life of the image, so the stream is left open after success and closed only
    ''' when no image was made. A null or non-image input is shown as a message and returns Nothing.
    ''' </summary>
    Public Shared Function GetImageFromByteArray(ByVal bytePicture() As Byte) As Image

        Dim imgResult As Image = Nothing
        Dim memStream As MemoryStream

        Try
            memStream = New MemoryStream(bytePicture)

            imgResult = Image.FromStream(memStream)

        Catch ex As Exception

            ' Catch possible errors            
            MessageBox.Show("GetImageFromByteArray :" & ex.Message)

        Finally
            ' Close the memory stream when no image was created from it
            If memStream IsNot Nothing AndAlso imgResult Is Nothing Then
                memStream.Close()
                memStream.Dispose()
            End If

        End Try

        ' Return the image realized from the bytes converted to a stream

        Return imgResult

    End Function

    ''' <summary>
    ''' Copies new locations recorded on the device into the desktop, then empties the device
    ''' NewLocation table. It returns True unless an exception reaches the Catch, which shows a
    ''' message and returns False.
    ''' </summary>
    Private Shared Function SynchFromMobileLocation() As Boolean

        SynchFromMobileLocation = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim intSiteID As Int64

        Dim strConnString As String
        Dim strSQL As String

        ' strSqlCeConnString is the device connection string shared by all the device-side sync
        ' methods here.
        strConnString = strSqlCeConnString
        strSQL = "Select LocationCode, SiteCode From NewLocation"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            ' The device table is emptied only after all desktop inserts have run. If an insert
            ' throws, the rows stay on the device. SynchFromMobileMove, Dispose, CheckOut,
            ' CheckIn, Audit and Maintenance follow the same order.
            For Each dr As DataRow In ds.Tables(0).Rows

                ' The device row carries a site code, but MobileLocationInsert takes the desktop
                ' site ID, so each code is resolved first.
                intSiteID = clsDatabaseFunctions.getSiteID(dr("SiteCode"))

                clsDatabaseFunctions.MobileLocationInsert(dr("LocationCode"), intSiteID)

            Next

            clearTable(conn, "NewLocation")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileLocation " & E.Message)

            SynchFromMobileLocation = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' For each code queued in the device NewAssetType table, reads the full matching row from the
    ''' device AssetType table. Its barcode, description, checkout duration and category are passed
    ''' to AssetTypeMobileInsert, and then NewAssetType is emptied. A code with no AssetType row
    ''' adds nothing but is still cleared.
    ''' </summary>
    Private Shared Function SynchFromMobileAssetType() As Boolean

        SynchFromMobileAssetType = True

        Dim ds As DataSet
        Dim dsAssetType As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String
        Dim strAssetType As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetTypeCode From NewAssetType"
        strAssetType = ""

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            ' The connection stays open through the loop. Each code is
            ' looked up in the device AssetType table on this same connection.
            For Each dr As DataRow In ds.Tables(0).Rows

                ' Apostrophes are doubled so the code stays a single SQL string literal; A'B
                ' becomes A''B.
                strAssetType = "Select * from AssetType Where AssetTypeBarcode = '" & Replace(dr("AssetTypeCode").ToString, "'", "''") & "'"

                dsAssetType = returnDataset(conn, strAssetType)

                For Each drAssetType As DataRow In dsAssetType.Tables(0).Rows

                    clsDatabaseFunctions.AssetTypeMobileInsert(drAssetType("AssetTypeBarcode"), drAssetType("AssetTypeDescription"), drAssetType("CODuration"), drAssetType("CategoryID"))
                Next

            Next

            clearTable(conn, "NewAssetType")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileLocation " & E.Message)

            SynchFromMobileAssetType = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Copies device Move rows, each an asset number with site and location names, into desktop
    ''' staging through MobileMoveInsert. It then empties the device Move table, and
    ''' RunAllFromMobileSynchs applies the staged rows later through doMovement.
    ''' </summary>
    Private Shared Function SynchFromMobileMove() As Boolean

        SynchFromMobileMove = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection

        Dim strConnString As String
        Dim strSQL As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo, SiteName,LocationName From Move"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows

                clsDatabaseFunctions.MobileMoveInsert(dr("AssetNo"), dr("SiteName"), dr("LocationName"))

            Next

            clearTable(conn, "Move")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileMove " & E.Message)

            SynchFromMobileMove = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Moves one asset by loading its row through the typed adapter and saving the new site and
    ''' location IDs. It then writes two records through TransactionInsert: a Move from note naming
    ''' the old place and a Move To note naming the new one. Both records use
    ''' getTransactionTypeID(2) and pass the new and old location IDs in the same argument
    ''' positions. If the asset ID matches no row, eaAsset(0) throws and the message is shown with
    ''' nothing changed.
    ''' </summary>
    Private Shared Sub doMovement(ByVal intCurrentAssetId As Int64, ByVal intSiteID As Int64, ByVal intLocationID As Int64, ByVal intContactID As Int64)

        Dim MyDataSet As New eaAssetDataSet
        Dim MyAdapter As New eaAssetDataAdapter

        Try

            Dim lngAssetID, lngCurrentLocationID, lngCurrentSiteID, lngTRansactiontypeID, lngUserID, lngSiteID, lngLocationID As Int64
            Dim dtTransactionDate As DateTime
            Dim strNotes As String

            lngAssetID = intCurrentAssetId
            lngUserID = ApplicationVariables.gUserID
            lngTRansactiontypeID = 1
            strNotes = ""
            lngCurrentLocationID = 0
            lngCurrentSiteID = 0
            lngLocationID = 0
            lngSiteID = 0

            lngSiteID = intSiteID
            lngLocationID = intLocationID

            MyAdapter.Fill(MyDataSet, lngAssetID)

            ' The old IDs are captured before they are overwritten, so the first note can still
            ' name where the asset came from after Update.
            lngCurrentLocationID = MyDataSet.eaAsset(0).LocationID
            lngCurrentSiteID = MyDataSet.eaAsset(0).SiteID

            MyDataSet.eaAsset(0).LocationID = lngLocationID
            MyDataSet.eaAsset(0).SiteID = lngSiteID

            ' The asset row is saved before any transaction is written, so a failing
            ' TransactionInsert leaves the move applied without its record.
            MyAdapter.Update(MyDataSet)

            strNotes = "Move from " & clsDatabaseFunctions.getSiteName(lngCurrentSiteID) & " at " & clsDatabaseFunctions.getLocationName(lngCurrentLocationID) & " -"

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Date.Now, lngLocationID, lngCurrentLocationID, lngAssetID, lngUserID, lngTRansactiontypeID, strNotes, 0, 0, "", "", "", intContactID)

            strNotes = "Move To " & clsDatabaseFunctions.getSiteName(lngSiteID) & " at " & clsDatabaseFunctions.getLocationName(lngLocationID) & " -"

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(2), Date.Now, lngLocationID, lngCurrentLocationID, lngAssetID, lngUserID, lngTRansactiontypeID, strNotes, 0, 0, "", "", "", intContactID)

        Catch ex As Exception

            MessageBox.Show("Error doMovement " & ex.Message)

        Finally

            MyDataSet.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Sends device asset edits to the desktop. EditAsset lists the edited asset numbers, and each
    ''' one is looked up in the device Asset table so that the full current row goes to
    ''' AssetMobileInsert. A number with no Asset row is skipped, yet EditAsset is still emptied
    ''' afterwards, so that edit is not sent again.
    ''' </summary>
    Private Shared Function SynchFromMobileAsset() As Boolean

        SynchFromMobileAsset = True

        Dim ds As DataSet
        Dim dsAsset As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String
        Dim strSQLAsset As String
        Dim strAssetNo As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo, UserID From EditAsset"
        strAssetNo = ""

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            'read all mobile edited assets
            For Each dr As DataRow In ds.Tables(0).Rows

                strAssetNo = dr("AssetNo")

                strSQLAsset = "Select * From Asset WHERE AssetNo = '" & Replace(strAssetNo, "'", "''") & "'"

                dsAsset = returnDataset(conn, strSQLAsset)

                ' Zero matching rows means there is nothing to send for this asset number.
                If dsAsset.Tables(0).Rows.Count = 0 Then
                Else

                    'apply to each edited Asset in the Mobile
                    For Each drAsset As DataRow In dsAsset.Tables(0).Rows

                        clsDatabaseFunctions.AssetMobileInsert(drAsset("AssetNo"), drAsset("AssetTypeCode"), drAsset("SiteCode"), drAsset("LocationCode"), drAsset("Description"), drAsset("SerialNo"), drAsset("DepartmentCode"))

                    Next

                End If

            Next

            clearTable(conn, "EditAsset")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileMove " & E.Message)

            SynchFromMobileAsset = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Copies device Dispose rows, each an asset number and a reason ID, into desktop staging with
    ''' MobileDisposeInsert. It then empties the device Dispose table, and doDispose applies the
    ''' staged rows later.
    ''' </summary>
    Private Shared Function SynchFromMobileDispose() As Boolean

        SynchFromMobileDispose = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo,ReasonID From Dispose"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows

                clsDatabaseFunctions.MobileDisposeInsert(dr("AssetNo"), dr("ReasonID"))

            Next

            clearTable(conn, "Dispose")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileDispose " & E.Message)

            SynchFromMobileDispose = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Applies staged disposals. For each row it marks the asset disposed through AssetDispose and
    ''' writes a getTransactionTypeID(6) transaction whose note names the date, user and reason
    ''' description. It then deletes the staged row. The asset number is resolved to an ID twice per
    ''' row, once for each call that needs it.
    ''' </summary>
    Private Shared Sub doDispose(ByVal dsDisposeDataSet As DataSet)

        Dim drDisposeDataRow As DataRow
        Dim strNotes As String

        Try
            ' Each staged row is deleted only after its disposal and transaction are written. Any
            ' exception ends the loop after a message. That row and all later ones stay staged
            ' and are processed again on the next run.
            For Each drDisposeDataRow In dsDisposeDataSet.Tables(0).Rows
                clsDatabaseFunctions.AssetDispose(clsDatabaseFunctions.getAssetID(drDisposeDataRow("MobileDisposeAssetNo")))

                strNotes = "Asset Disposed on " & Date.Now & " by UserID " & ApplicationVariables.gUserID & " Reason: " & clsDatabaseFunctions.GetReasonDescription(drDisposeDataRow("ReasonID")) & " - "

                ' The reason ID travels in the argument slot that the other callers fill with
                ' their own transaction type value.
                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(6), Date.Now, 0, 0, clsDatabaseFunctions.getAssetID(drDisposeDataRow("MobileDisposeAssetNo")), ApplicationVariables.gUserID, drDisposeDataRow("ReasonID"), strNotes, 0, 0, "", "", "", 11)

                clsDatabaseFunctions.MobileDisposeDelete(drDisposeDataRow("MobileDisposeID"))

            Next
        Catch ex As Exception
            MessageBox.Show("Error doDispose " & ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Copies device check-outs to desktop staging, turning the asset number into its desktop asset
    ''' ID and the contact code into a contact ID before MobileCheckOutInsert. Because IDs rather
    ''' than codes are passed, RunAllFromMobileSynchs reads MobileCheckOutAssetNo as an Int64 and
    ''' turns ContactID back into a code.
    ''' </summary>
    Private Shared Function SynchFromMobileCheckOut() As Boolean

        SynchFromMobileCheckOut = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo, ContactCode, DueDate From CheckOut"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows

                clsDatabaseFunctions.MobileCheckOutInsert(clsDatabaseFunctions.getAssetID(dr("AssetNo")), clsDatabaseFunctions.ContactGetID(dr("ContactCode")), dr("DueDate"))

            Next

            clearTable(conn, "CheckOut")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileCheckOut " & E.Message)

            SynchFromMobileCheckOut = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Records a check-out in two steps. SaveDateCheckedOut first sets the due-back date and
    ''' checked-out flag. A getTransactionTypeID(3) transaction then records a note naming the
    ''' contact code and due date. Site and location are passed as 0, and the code is turned back
    ''' into a contact ID with ContactGetID. SaveDateCheckedOut catches its own errors, so the
    ''' transaction is written even when the asset update failed.
    ''' </summary>
    Private Shared Sub doCheckOut(ByVal intCurrentAssetId As Int64, ByVal strContactCode As String, ByVal dateDue As DateTime)

        Try

            Dim lngAssetID, lngCurrentLocationID, lngCurrentSiteID, lngTRansactiontypeID, lngUserID, lngSiteID, lngLocationID As Int64
            Dim dtTransactionDate As DateTime
            Dim strNotes, strDueInfoReceiverAgent As String
            Dim dtDueDate As Date

            lngAssetID = intCurrentAssetId
            lngUserID = ApplicationVariables.gUserID
            lngTRansactiontypeID = 1
            strNotes = ""
            lngCurrentLocationID = 0
            lngCurrentSiteID = 0
            lngLocationID = 0
            lngSiteID = 0

            strDueInfoReceiverAgent = strContactCode
            dtDueDate = dateDue

            ' The due date is joined into the note in the current culture's date format.
            strNotes = "Item was Checked Out To " & strDueInfoReceiverAgent & "-Until " & dtDueDate & " -"

            clsGeneralMethods.SaveDateCheckedOut(lngAssetID, dtDueDate)

            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(3), Date.Now, lngCurrentSiteID, lngCurrentLocationID, lngAssetID, lngUserID, lngTRansactiontypeID, strNotes, 0, 0, "", "", "Mobile", clsDatabaseFunctions.ContactGetID(strContactCode))


        Catch ex As Exception
            MessageBox.Show("Error doCheckOut " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the number of days from dateFirstDate to dateSecondDate, negative when the second
    ''' date is earlier. Here DayOfYear gives the same count as Day. Example: 1 January to 31
    ''' January, both at midnight, gives 30. Errors show a message and return 0.
    ''' </summary>
    Public Shared Function GetNumberOfDaysBetween(ByVal dateFirstDate As Date, ByVal dateSecondDate As Date) As Int64
        GetNumberOfDaysBetween = 0
        Try
            GetNumberOfDaysBetween = DateDiff(DateInterval.DayOfYear, dateFirstDate, dateSecondDate)

        Catch ex As Exception
            MessageBox.Show("Error GetNumberOfDaysBetween " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the asset with intAssetID, sets its due-back date and checked-out flag, and saves the
    ''' row. An ID with no row throws at eaAsset(0), which is shown as a message with nothing saved.
    ''' </summary>
    Public Shared Sub SaveDateCheckedOut(ByVal intAssetID As Int64, ByVal dateCheckedOutTill As DateTime)

        Dim MyDataSet As New eaAssetDataSet
        Dim MyAdapter As New eaAssetDataAdapter
        Try

            MyAdapter.Fill(MyDataSet, intAssetID)
            MyDataSet.eaAsset(0).AssetDueBackDate = dateCheckedOutTill
            MyDataSet.eaAsset(0).AssetIsCheckedOut = True
            MyAdapter.Update(MyDataSet)


        Catch ex As Exception
            MessageBox.Show("Error SaveDateCheckedOut " & ex.Message)


        Finally

            MyDataSet.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' Copies device CheckIn asset numbers into desktop staging with MobileCheckInInsert, then
    ''' empties the device CheckIn table. doCheckIn applies the staged rows later.
    ''' </summary>
    Private Shared Function SynchFromMobileCheckIn() As Boolean

        SynchFromMobileCheckIn = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo From CheckIn"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows

                clsDatabaseFunctions.MobileCheckInInsert(dr("AssetNo"))

            Next

            clearTable(conn, "CheckIn")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileCheckIn " & E.Message)

            SynchFromMobileCheckIn = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Records a check-in by clearing the asset's checked-out flag, saving the row, and then
    ''' writing a getTransactionTypeID(4) transaction for the default contact. The due-back date set
    ''' at check-out is left unchanged. Errors are shown as a message and are not rethrown.
    ''' </summary>
    Private Shared Sub doCheckIn(ByVal intCurrentAssetID As Int64)

        Dim MyDataSet As New eaAssetDataSet
        Dim MyAdapter As New eaAssetDataAdapter

        Try
            Dim lngAssetID, lngCurrentLocationID, lngCurrentSiteID, lngTRansactiontypeID, lngUserID, lngSiteID, lngLocationID As Int64
            Dim dtTransactionDate As DateTime
            Dim strNotes As String

            lngAssetID = intCurrentAssetID
            lngUserID = ApplicationVariables.gUserID
            lngTRansactiontypeID = 1
            strNotes = ""
            lngCurrentLocationID = 0
            lngCurrentSiteID = 0
            lngLocationID = 0
            lngSiteID = 0

            MyAdapter.Fill(MyDataSet, lngAssetID)
            lngCurrentLocationID = MyDataSet.eaAsset(0).LocationID

            ' The note records the check-in time and the user ID.
            strNotes = "Item was Checked In at " & Date.Now & " By UserID " & lngUserID & " -"
            MyDataSet.eaAsset(0).AssetIsCheckedOut = False
            MyAdapter.Update(MyDataSet)
            clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(4), Date.Now, lngCurrentLocationID, lngCurrentSiteID, lngAssetID, lngUserID, lngTRansactiontypeID, strNotes, 0, 0, "", "", "", ApplicationVariables.gDefaultContactID)

        Catch ex As Exception
            MessageBox.Show("Error doCheckIn " & ex.Message)
        Finally
            MyDataSet.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Copies device audit results to desktop staging, casting the audit type to Int64 and the site
    ''' and location codes to String for MobileAuditInsert. It then empties the device Audit table,
    ''' and doAudit interprets the audit type later.
    ''' </summary>
    Private Shared Function SynchFromMobileAudit() As Boolean

        SynchFromMobileAudit = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String
        Dim strSQLAuditNo As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo, AuditTypeID,LocationCode, SiteCode From Audit"
        strSQLAuditNo = ""

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows

                clsDatabaseFunctions.MobileAuditInsert(dr("AssetNo"), CType(dr("AuditTypeID"), Int64), CType(dr("SiteCode"), String), CType(dr("LocationCode"), String))

            Next

            clearTable(conn, "Audit")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileAudit " & E.Message)

            SynchFromMobileAudit = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Applies each staged audit row according to MobileAuditTypeID. Types 1, 2 and 3 record a
    ''' discrepancy for the asset number at the resolved site and location, passing 3, 2 and 1 as
    ''' the last argument. Any other type writes a getTransactionTypeID(5) audited transaction and
    ''' removes the asset's missing-stock entry for that location. There is no Try here, so an
    ''' exception goes to the Catch in RunAllFromMobileSynchs, leaving this row and later ones
    ''' staged and skipping doMaintenance.
    ''' </summary>
    Private Shared Sub doAudit(ByVal dsDataset As DataSet)

        Dim drDataRow As DataRow
        Dim lngLocationID, lngSiteID, lngAssetID, lngSysLocationID, lngSysSiteID, _
            lngTransactionTypeID As Int64

        Dim strNotes As String


        For Each drDataRow In dsDataset.Tables(0).Rows
            If drDataRow("MobileAuditTypeID") = 1 Then
                lngSiteID = clsDatabaseFunctions.getSiteID(CType(drDataRow("MobileAuditSiteCode"), String))
                ' A location code is resolved within its site, so the site ID has to be found
                ' first.
                lngLocationID = clsDatabaseFunctions.getLocationID(CType(drDataRow("MobileAuditLocationCode"), String), lngSiteID)
                clsDatabaseFunctions.DiscrepancyInsert(CType(drDataRow("MobileAuditAssetNo"), String), lngLocationID, lngSiteID, 3)

            ElseIf drDataRow("MobileAuditTypeID") = 2 Then
                lngSysSiteID = clsDatabaseFunctions.getSiteID(CType(drDataRow("MobileAuditSiteCode"), String))
                lngSysLocationID = clsDatabaseFunctions.getLocationID(CType(drDataRow("MobileAuditLocationCode"), String), lngSysSiteID)
                ' Example: a row with audit type 2 becomes DiscrepancyInsert with the asset
                ' number, location, site and 2, and no transaction is written.
                clsDatabaseFunctions.DiscrepancyInsert(CType(drDataRow("MobileAuditAssetNo"), String), lngSysLocationID, lngSysSiteID, 2)

            ElseIf drDataRow("MobileAuditTypeID") = 3 Then
                lngSysSiteID = clsDatabaseFunctions.getSiteID(CType(drDataRow("MobileAuditSiteCode"), String))
                lngSysLocationID = clsDatabaseFunctions.getLocationID(CType(drDataRow("MobileAuditLocationCode"), String), lngSysSiteID)
                clsDatabaseFunctions.DiscrepancyInsert(CType(drDataRow("MobileAuditAssetNo"), String), lngSysLocationID, lngSysSiteID, 1)

            Else
                lngAssetID = clsDatabaseFunctions.getAssetID(CType(drDataRow("MobileAuditAssetNo"), String))
                lngSiteID = clsDatabaseFunctions.getSiteID(CType(drDataRow("MobileAuditSiteCode"), String))
                lngLocationID = clsDatabaseFunctions.getLocationID(CType(drDataRow("MobileAuditLocationCode"), String), lngSiteID)
                strNotes = "Asset Audited on " & Date.Now & " by UserID: " & ApplicationVariables.gUserID
                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(5), Date.Now, 0, 0, lngAssetID, ApplicationVariables.gUserID, 1, strNotes, 0, 0, "", "", "", ApplicationVariables.gDefaultContactID)
                ' Only this branch touches missing stock, clearing the entry for this asset at the
                ' scanned location.
                clsDatabaseFunctions.MissingStockDeleteByAssetID(lngAssetID, lngLocationID)
            End If

            ' The row is deleted after its branch runs for any audit type, so a row that threw
            ' above stays staged.
            clsDatabaseFunctions.MobileAuditDelete(drDataRow("MobileAuditID"))
        Next

    End Sub

    ''' <summary>
    ''' Copies device maintenance rows, holding the asset number, notes, completion date and
    ''' condition, into desktop staging with MobileMaintenanceInsert, adding the default contact ID.
    ''' It then empties the device Maintenance table.
    ''' </summary>
    Private Shared Function SynchFromMobileMaintenance() As Boolean

        SynchFromMobileMaintenance = True

        Dim ds As DataSet
        Dim conn As SqlCeConnection
        Dim strConnString As String
        Dim strSQL As String

        strConnString = strSqlCeConnString
        strSQL = "Select AssetNo,MaintenanceNotes,MaintenanceCompletedDate,ConditionID From Maintenance"

        Try

            conn = openSqlCeConnection(strConnString)

            ds = returnDataset(conn, strSQL)

            For Each dr As DataRow In ds.Tables(0).Rows
                clsDatabaseFunctions.MobileMaintenanceInsert(dr("AssetNo"), dr("MaintenanceNotes"), dr("MaintenanceCompletedDate"), dr("ConditionID"), ApplicationVariables.gDefaultContactID)
            Next

            clearTable(conn, "Maintenance")

            closeSqlCeConnection(conn)

        Catch E As Exception

            MessageBox.Show("Error SynchFromMobileMaintenance " & E.Message)

            SynchFromMobileMaintenance = False

        Finally
            ds.Dispose()
            conn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Applies staged maintenance row by row. Each row gets a maintenance transaction, and the
    ''' asset's ConditionID is set. The start date of the asset's MaintenanceID record is stamped
    ''' with the current time. The asset row is then saved and the staged row deleted. The first
    ''' exception ends the loop with a bare message; rows already handled are gone from staging and
    ''' the rest stay for the next run.
    ''' </summary>
    Private Shared Sub doMaintenance(ByVal ds As DataSet)

        Dim MyAdapter As eaAssetDataAdapter
        Dim eaDataRow As DataRow
        Dim MyDataSet As eaAssetDataSet
        Dim lngAssetID, lngTransactionTypeID, lngUserID As Int64
        Dim strNotes As String
        Dim intConditionID As Int64

        Try

            For Each eaDataRow In ds.Tables(0).Rows

                lngAssetID = clsDatabaseFunctions.getAssetID(eaDataRow("MobileMaintenanceAssetNo"))
                lngUserID = ApplicationVariables.gUserID
                lngTransactionTypeID = 1
                strNotes = "Maintenance Performed :" & Date.Now & " - " & eaDataRow("MobileMaintenanceNotes")
                intConditionID = eaDataRow("ConditionID")

                ' The transaction is dated with the completion date from the device, while the
                ' note text carries the time of the sync.
                clsDatabaseFunctions.TransactionInsert(clsDatabaseFunctions.getTransactionTypeID(1), Convert.ToDateTime(eaDataRow("MobileMaintenanceCompletionDate")), 0, 0, lngAssetID, lngUserID, lngTransactionTypeID, strNotes, 0, ApplicationVariables.gDefaultContactID, "", "", "Mobile", ApplicationVariables.gDefaultContactID)

                MyDataSet = New eaAssetDataSet
                MyAdapter = New eaAssetDataAdapter

                MyAdapter.Fill(MyDataSet, lngAssetID)
                MyDataSet.eaAsset(0).ConditionID = intConditionID

                'update maintenance start date
                clsDatabaseFunctions.MaintenanceUpdateStartDate(MyDataSet.eaAsset(0).MaintenanceID, Date.Now)

                ' The start date is written before this Update. If Update throws, the start date
                ' has changed but the condition has not, and the staged row is kept, so the next
                ' run writes the transaction again.
                MyAdapter.Update(MyDataSet)
                MyDataSet.Dispose()

                clsDatabaseFunctions.MobileMaintenanceDelete(eaDataRow("MobileMaintenanceID"))

            Next

        Catch E As Exception

            MessageBox.Show("doMaintenance")

        End Try

    End Sub

    ''' <summary>
    ''' Runs the nine device-to-desktop copy steps in a fixed order and returns False at the first
    ''' one that reports failure, leaving the later device tables untouched for another run. Steps
    ''' that already finished have emptied their device tables, so their rows now exist only on the
    ''' desktop. The staged move, check-in, check-out, disposal, audit and maintenance rows are
    ''' applied to assets by RunAllFromMobileSynchs.
    ''' </summary>
    Public Shared Function SynchFromMobileDeviceData() As Boolean

        'PURPOSE: Synchronization from Device

        Dim rtn As Boolean
        rtn = True

        'Get all the data in the mobile device tables by using code from the above private funcitons and dump them in the ValtatiaAsset SQL tables
        Try

            If Not SynchFromMobileLocation() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileAssetType() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileAsset() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileMove() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileDispose() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileCheckOut() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileCheckIn() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileAudit() Then
                rtn = False
                Exit Try
            End If

            If Not SynchFromMobileMaintenance() Then
                rtn = False
                Exit Try
            End If

        Catch E As Exception
            ' Each step catches its own errors, so this Catch only sees what escapes them, and it
            ' also returns False.
            MessageBox.Show("SynchMobileDeviceData :" & E.Message)
            rtn = False
        End Try

        'This function returns either a true or false which will be used by the main OnClose function of this program to determine whether to delete existing mobile device files after a synch
        Return rtn

    End Function

    ''' <summary>
    ''' Applies everything staged on the desktop in this order: moves, check-ins, check-outs,
    ''' disposals, audits, maintenance. All six staging sets are read before any is applied, so rows
    ''' staged during the run wait for the next one. Each move, check-in and check-out row is
    ''' deleted right after its do method, and those methods catch their own errors, so a row whose
    ''' action failed is still deleted. An exception outside them, such as a failed lookup, jumps to
    ''' the Catch and skips every later row and stage.
    ''' </summary>
    Public Shared Sub RunAllFromMobileSynchs()

        Dim dsMobileMove, dsMobileCheckIn As DataSet
        Dim dsMobileCheckOut, dsMobileDispose, dsMobileAudit, dsMobileMaintenance As DataSet
        Dim drMobileMove, drMobileCheckIn As DataRow
        Dim drMobileCheckOut As DataRow
        Dim lngAssetID, lngSiteID, lngLocationID, lngCheckInAssetID, lngCheckOutAssetID As Int64
        Dim strContactCode As String
        Dim dtDueDate As DateTime

        Try
            dsMobileMove = clsDatabaseFunctions.MobileMoveGetDataset("")
            dsMobileCheckIn = clsDatabaseFunctions.MobileCheckInGetDataset
            dsMobileCheckOut = clsDatabaseFunctions.MobileCheckOutGetDataset
            dsMobileDispose = clsDatabaseFunctions.MobileDisposeGetDataset
            dsMobileAudit = clsDatabaseFunctions.MobileAuditGetDataset
            dsMobileMaintenance = clsDatabaseFunctions.MobileMaintenanceGetDataset

            For Each drMobileMove In dsMobileMove.Tables(0).Rows

                ' The staged codes are turned into desktop IDs here, and the location lookup needs
                ' the site ID found on the line before.
                lngAssetID = clsDatabaseFunctions.getAssetID(drMobileMove.Item("eaMobileMoveAssetNo"))
                lngSiteID = clsDatabaseFunctions.getSiteID(drMobileMove.Item("eaMobileMoveSiteCode"))
                lngLocationID = clsDatabaseFunctions.getLocationID(drMobileMove.Item("eaMobileMoveLocationCode"), lngSiteID)

                'Call Move + Transaction
                doMovement(lngAssetID, lngSiteID, lngLocationID, ApplicationVariables.gDefaultContactID)

                ' Deleted after doMovement returns, whether or not the move succeeded.
                clsDatabaseFunctions.MobileMoveDelete(drMobileMove.Item("eaMobileMoveID"))

            Next

            'read all mobile CheckIn Assets
            For Each drMobileCheckIn In dsMobileCheckIn.Tables(0).Rows

                lngCheckInAssetID = clsDatabaseFunctions.getAssetID(CType(drMobileCheckIn("MobileCheckInAssetNo"), String))

                'Call CheckIn + Transaction
                doCheckIn(lngCheckInAssetID)

                clsDatabaseFunctions.MobileCheckInDelete(drMobileCheckIn.Item("MobileCheckInID"))

            Next

            'read all mobile Checkout Assets
            For Each drMobileCheckOut In dsMobileCheckOut.Tables(0).Rows

                ' This staging column holds the asset ID that SynchFromMobileCheckOut obtained
                ' through getAssetID, so it is cast rather than looked up.
                lngCheckOutAssetID = CType(drMobileCheckOut("MobileCheckOutAssetNo"), Int64)
                ' The contact ID is turned back into a code because doCheckOut takes a code for
                ' its note and then looks the ID up again.
                strContactCode = clsDatabaseFunctions.ContactGetCode(CType(drMobileCheckOut("ContactID"), Int64))
                dtDueDate = CType(drMobileCheckOut("MobileCheckOutDueDate"), DateTime)

                'Call CheckOut + Transaction
                doCheckOut(lngCheckOutAssetID, strContactCode, dtDueDate)

                clsDatabaseFunctions.MobileCheckOutDelete(drMobileCheckOut("MobileCheckOutID"))

            Next

            'Call Dispositions + Transaction
            doDispose(dsMobileDispose)

            'Call Audit Dispositions
            doAudit(dsMobileAudit)

            'Call Mainenance Tasks
            doMaintenance(dsMobileMaintenance)

        Catch E As Exception
            MessageBox.Show("RunAllFromMobileSynchs :" & E.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the device from the desktop in ten steps, each emptying one device table and
    ''' refilling it. The steps run in order and stop at the first that returns False. The four
    ''' parameters are prefix filters that SynchToMobileAsset uses to choose which assets are sent.
    ''' Tables refreshed before a failing step keep their new contents, and the failing table may be
    ''' left empty.
    ''' </summary>
    Public Shared Function SynchToMobileDeviceData(ByVal strSiteCode As String, ByVal strLocationCode As String, ByVal strDepartmentCode As String, ByVal strAssetTypeCode As String) As Boolean

        'PURPOSE: Synchronization to Device

        Dim rtn As Boolean
        rtn = True

        'Return true if all functions in the synch to device process execute successfully. Return false if any of them give an error.
        Try

            If Not SynchToMobileLocation() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileSite() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileAssetType(strAssetTypeCode) Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileAsset(strSiteCode, strLocationCode, strDepartmentCode, strAssetTypeCode) Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileContacts() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileDepartment() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileUsers() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileCategory() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileCondition() Then
                rtn = False
                Exit Try
            End If

            If Not SynchToMobileReason() Then
                rtn = False
                Exit Try
            End If

        Catch ex As Exception
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileDeviceData:" & ex.Message)
        End Try

        Return rtn
    End Function

    ''' <summary>
    ''' Replaces the device Location table with every desktop location joined to its site, renaming
    ''' the columns for the device. The ID becomes LocationCEID, the location name becomes
    ''' LocationBarcode and the site name becomes SiteBarcode. The delete runs first, so a failed
    ''' fill leaves the table empty and returns False after logging. The other SynchToMobile steps
    ''' follow the same delete-then-fill pattern with their own queries.
    ''' </summary>
    Private Shared Function SynchToMobileLocation() As Boolean

        SynchToMobileLocation = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Location"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT eaLocation.LocationID AS LocationCEID, eaLocation.LocationName AS LocationBarcode, eaSite.SiteName AS SiteBarcode FROM eaLocation INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID ORDER BY LocationID"
            ' FillDeviceDatabase reads from the desktop connection string in the application
            ' settings and fills the named device table with the query result.
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Location", strCommandText)

        Catch ex As Exception
            SynchToMobileLocation = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileLocation:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Site names go to the device as SiteBarcode, alongside the desktop SiteID.
    ''' </summary>
    Private Shared Function SynchToMobileSite() As Boolean

        SynchToMobileSite = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Site"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT SiteID, SiteName AS SiteBarcode FROM eaSite"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Site", strCommandText)

        Catch ex As Exception
            SynchToMobileSite = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileSite:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends every asset type, renaming its category ID and checkout length to CategoryID and
    ''' CODuration. These are the columns SynchFromMobileAssetType later reads back from the device
    ''' AssetType table.
    ''' </summary>
    Private Shared Function SynchToMobileAssetType(ByVal strAssetType As String) As Boolean

        SynchToMobileAssetType = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM AssetType"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT AssetTypeID, AssetTypeName AS AssetTypeBarcode, AssetTypeDescription, AssetCategoryID AS CategoryID, AssetTypeCheckoutLength AS CODuration FROM eaAssetType ORDER BY AssetTypeID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "AssetType", strCommandText)

        Catch ex As Exception
            SynchToMobileAssetType = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileAssetType:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends only assets whose site name, location name, department code and asset type name each
    ''' begin with the matching parameter, because each filter is used as a LIKE pattern ending in
    ''' %. Example: strSiteCode North matches the sites North and Northgate. The inner joins also
    ''' leave out assets without a matching type, location, site or department. Apostrophes in the
    ''' filters are doubled to keep each literal intact.
    ''' </summary>
    Private Shared Function SynchToMobileAsset(ByVal strSiteCode As String, ByVal strLocationCode As String, ByVal strDepartmentCode As String, ByVal strAssetTypeCode As String) As Boolean
        SynchToMobileAsset = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Asset"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT eaAsset.AssetID, eaAsset.AssetNo, eaAssetType.AssetTypeName AS AssetTypeCode, eaSite.SiteName AS SiteCode, eaLocation.LocationName AS LocationCode, eaAsset.AssetAdditionalInfo AS Description, eaAsset.AssetSerialNo AS SerialNo, xDepartment.DepartmentCode FROM eaAsset INNER JOIN eaAssetType ON eaAsset.AssetTypeID = eaAssetType.AssetTypeID INNER JOIN eaLocation ON eaAsset.LocationID = eaLocation.LocationID INNER JOIN eaSite ON eaLocation.SiteID = eaSite.SiteID INNER JOIN xDepartment ON eaAsset.DepartmentID = xDepartment.DepartmentID " & _
                "WHERE (eaSite.SiteName LIKE N'" & Replace(strSiteCode, "'", "''") & "%') AND (eaLocation.LocationName LIKE N'" & _
                Replace(strLocationCode, "'", "''") & "%') AND (xDepartment.DepartmentCode LIKE N'" & _
                Replace(strDepartmentCode, "'", "''") & "%') AND (eaAssetType.AssetTypeName LIKE N'" & _
                Replace(strAssetTypeCode, "'", "''") & "%') ORDER BY eaAsset.AssetID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Asset", strCommandText)

        Catch ex As Exception
            SynchToMobileAsset = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileAsset:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends only active contacts, with the ID renamed ContactsID and the code renamed
    ''' ContactBarcode. On failure this step shows a message as well as logging, while the other
    ''' SynchToMobile steps only log.
    ''' </summary>
    Private Shared Function SynchToMobileContacts() As Boolean

        SynchToMobileContacts = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Contacts"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT ContactID AS ContactsID, ContactIsEmployee, ContactCode AS ContactBarcode, ContactIsActive FROM xContacts WHERE(ContactIsActive = 1)"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Contacts", strCommandText)

        Catch ex As Exception
            SynchToMobileContacts = False
            System.Windows.Forms.MessageBox.Show("SynchToMobileUsers :" & ex.Message)
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileContacts:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends every department, with its code renamed DepartmentBarcode.
    ''' </summary>
    Private Shared Function SynchToMobileDepartment() As Boolean

        SynchToMobileDepartment = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Department"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT DepartmentID, DepartmentCode AS DepartmentBarcode FROM xDepartment ORDER BY DepartmentID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Department", strCommandText)

        Catch ex As Exception
            SynchToMobileDepartment = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileDepartment:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends only active users. The desktop UserID fills both UsersID and PCUserID, and the name
    ''' and password columns are copied under their device names.
    ''' </summary>
    Private Shared Function SynchToMobileUsers() As Boolean

        SynchToMobileUsers = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Users"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT UserID AS UsersID, UserID AS PCUserID, UserPassword AS UsersPassword, UserName AS UsersUserName FROM xUsers WHERE (UserIsActive = 1) ORDER BY UsersID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Users", strCommandText)

        Catch ex As Exception
            SynchToMobileUsers = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileUsers:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends only active categories, with the desktop ID filling both CategoryID and CategoryPCID.
    ''' </summary>
    Private Shared Function SynchToMobileCategory() As Boolean

        SynchToMobileCategory = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Category"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT AssetCategoryID AS CategoryID, AssetCategoryID AS CategoryPCID, AssetCategoryDescription AS CategoryDescription FROM eaAssetCategory WHERE(AssetCategoryIsActive = 1) ORDER BY CategoryID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Category", strCommandText)

        Catch ex As Exception
            SynchToMobileCategory = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileCategory:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends only active conditions, with the desktop ID filling both ConditionID and
    ''' ConditionPCID. A ConditionID taken from this table is therefore a desktop ID, the kind
    ''' doMaintenance writes into the asset row.
    ''' </summary>
    Private Shared Function SynchToMobileCondition() As Boolean

        SynchToMobileCondition = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Condition"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT ConditionID, ConditionID AS ConditionPCID, ConditionDescription FROM eaCondition WHERE(ConditionIsActive = 1) ORDER BY ConditionID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Condition", strCommandText)

        Catch ex As Exception
            SynchToMobileCondition = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileCondition:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends every reason, active or not, with the desktop ID in both ReasonID and ReasonPCID.
    ''' doDispose later looks up reason descriptions by the ReasonID that comes back.
    ''' </summary>
    Private Shared Function SynchToMobileReason() As Boolean

        SynchToMobileReason = True

        Try
            Dim strDeleteCommandText, strCommandText As String

            strDeleteCommandText = "DELETE FROM Reason"
            mdlPrimeworksInterface.SQLCEExecuteNonQuery(strSqlCeConnString, strDeleteCommandText)

            strCommandText = "SELECT ReasonID, ReasonID AS ReasonPCID, ReasonDescription FROM eaReason ORDER BY ReasonID"
            mdlPrimeworksInterface.FillDeviceDatabase(System.Configuration.ConfigurationManager.AppSettings("ConnectionString"), strSqlCeConnString, "Reason", strCommandText)

        Catch ex As Exception
            SynchToMobileReason = False
            mdlLogging.LogError("clsGeneralMethods - SynchToMobileReason:" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns source with every control character removed. With KeepCRLF True, a carriage return
    ''' directly followed by a line feed is kept as a pair and the loop skips past the line feed,
    ''' while a lone CR or LF is dropped. Example: a CR LF b TAB c gives a CR LF bc when KeepCRLF is
    ''' True and abc when it is False. A null source throws at source.Length.
    ''' </summary>
    Public Shared Function StripControlChars(ByVal source As String, Optional ByVal KeepCRLF As Boolean = True) As String
        Dim Output As New System.Text.StringBuilder(source.Length)

        For intLoop As Integer = 0 To source.Length - 1
            If Not Char.IsControl(source, intLoop) Then
                Output.Append(source.Chars(intLoop))
            ElseIf KeepCRLF AndAlso intLoop < source.Length - 1 AndAlso source.Substring(intLoop, 2) = vbCrLf Then
                Output.Append(vbCrLf)
                ' VB allows the loop variable to change inside a For loop. This skips the line
                ' feed that was just appended with its carriage return.
                intLoop += 1
            End If
        Next

        Return Output.ToString
    End Function

    ''' <summary>
    ''' Keeps letters, digits, underscore, whitespace, dot, @ and hyphen and removes every other
    ''' character; \w also covers letters outside ASCII. Example: A'B &lt;c&gt;! becomes AB c.
    ''' </summary>
    Public Shared Function CleanInput(ByVal strIn As String) As String
        'Purpose: Replace unwanted characters
        Return Regex.Replace(strIn, "[^\w\s\.@-]", "")
    End Function

    ''' <summary>
    ''' Runs one command on a new MySqlConnector connection built from the ConnectionString setting,
    ''' after passing the text through SqlTranslate.ToMariaDB, and returns the affected row count.
    ''' The Using block closes the connection on every path. A MySqlException is rethrown as a plain
    ''' Exception carrying only its message, and other exceptions pass through unchanged.
    ''' </summary>
    Public Shared Function nonquerySQL(ByVal strQuery As String) As Integer
        'purpose: Execute Non Query SQL Commands
        Dim intRowsAffected As Integer
        Dim strSQLConnString As String

        strSQLConnString = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")

        intRowsAffected = 0

        Try
            Using SQLConnection As New MySqlConnector.MySqlConnection(strSQLConnString)
                Dim command As New MySqlConnector.MySqlCommand(SqlTranslate.ToMariaDB(strQuery), SQLConnection)

                command.Connection.Open()
                intRowsAffected = command.ExecuteNonQuery()
            End Using
        Catch e As MySqlConnector.MySqlException
            Throw New Exception(e.Message)
        End Try

        Return intRowsAffected
    End Function

    ''' <summary>
    ''' Fills a new DataSet table named strTable from the query on a new connection, after the same
    ''' SqlTranslate.ToMariaDB step as nonquerySQL. The adapter opens the closed connection for Fill
    ''' and closes it again. The Finally runs before the returned value leaves the method, and a
    ''' MySqlException is rethrown as a plain Exception with its message.
    ''' </summary>
    Public Shared Function returnSQLDataset(ByVal strQuery As String, ByVal strTable As String) As DataSet

        'purpose: Create grids of information from SQL commands

        Dim strSQLConnString As String
        strSQLConnString = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")
        Dim sqlConn As MySqlConnector.MySqlConnection
        Dim sqlDa As MySqlConnector.MySqlDataAdapter

        Try
            sqlConn = New MySqlConnector.MySqlConnection(strSQLConnString)
            Dim dsReturnDataset As New DataSet
            sqlDa = New MySqlConnector.MySqlDataAdapter(SqlTranslate.ToMariaDB(strQuery), sqlConn)
            sqlDa.Fill(dsReturnDataset, strTable)
            Return dsReturnDataset

        Catch e As MySqlConnector.MySqlException
            Throw New Exception(e.Message)
        Finally
            sqlDa.Dispose()
            sqlConn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Recomputes the current straight-line value of each eaDepreciation row and writes it back
    ''' with the time of the run. Rows whose months since purchase have reached their period are not
    ''' updated, so their stored value stays at the last one written. Errors are shown as a message
    ''' and not rethrown.
    ''' </summary>
    Public Shared Function CalculateDepreciation() As Integer

        Dim dsSiteList As DataSet
        Dim intDepreciationPeriod As Integer
        Dim dblTotalDepreciationAmount, dblAmountToDepreciate As Double
        Dim dblNewDepreciationValue, dblOriginalCost, dblSalvageValue, dblMonthlyDepreciateAmount As Double
        Dim intDiffBetweenMonths As Int64
        Dim strSQL As String

        Try

            strSQL = "SELECT DepreciationID, DepreciationPurchaseOrder, DepreciationBeginDate, DepreciationPurchaseDate, DepreciationLastDepreciationDate, DepreciationPurchaseCost, DepreciationSalvageValue, AssetID, DepreciationPeriod, DepreciationCurrentValue FROM eaDepreciation ORDER BY DepreciationPurchaseDate"
            dsSiteList = returnSQLDataset(strSQL, "table")

            For intSeq As Integer = 0 To dsSiteList.Tables(0).Rows.Count - 1
                ' A NULL cost, salvage value or period throws on conversion. The Catch then shows it and
                ' ends the whole run, leaving earlier rows updated and the rest unchanged.
                dblOriginalCost = dsSiteList.Tables(0).Rows(intSeq).Item("DepreciationPurchaseCost")
                dblSalvageValue = dsSiteList.Tables(0).Rows(intSeq).Item("DepreciationSalvageValue")
                intDepreciationPeriod = dsSiteList.Tables(0).Rows(intSeq).Item("DepreciationPeriod")

                dblTotalDepreciationAmount = dblOriginalCost - dblSalvageValue
                ' Straight-line depreciation. For example, cost 12000, salvage 2000 and period 60
                ' give 10000 to depreciate at 166.67 a month. 24 months after purchase the stored
                ' value is 12000 - 4000 = 8000. Salvage is added back to the stored value.
                dblMonthlyDepreciateAmount = dblTotalDepreciationAmount / intDepreciationPeriod
                ' DateDiff counts calendar month changes and ignores the day of the month. So 31
                ' January to 1 February counts as 1 month, and 1 January to 31 January counts as
                ' 0.
                intDiffBetweenMonths = DateDiff(DateInterval.Month, dsSiteList.Tables(0).Rows(intSeq).Item("DepreciationPurchaseDate"), DateTime.Now)

                ' Example: with a period of 60 and a purchase 60 months ago, this test fails and
                ' the row is skipped.
                If intDepreciationPeriod > intDiffBetweenMonths Then
                    dblAmountToDepreciate = dblTotalDepreciationAmount - Math.Abs((dblMonthlyDepreciateAmount * intDiffBetweenMonths)) + dblSalvageValue
                    ' The value is written with the invariant culture, so the decimal separator is
                    ' a dot on any locale, and the timestamp uses fixed yyyy-MM-dd HH:mm:ss text
                    ' inside CONVERT.
                    strSQL = "UPDATE eaDepreciation SET DepreciationCurrentValue = " & dblAmountToDepreciate.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", DepreciationLastDepreciationDate = CONVERT(DATETIME, '" & Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss") & "', 102) " & _
                    " WHERE DepreciationID = " & dsSiteList.Tables(0).Rows(intSeq).Item("DepreciationID")

                    ' Each update goes through nonquerySQL on its own new connection.
                    clsGeneralMethods.nonquerySQL(strSQL)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show("Error CalculateDepreciation " & ex.Message)
        End Try

    End Function

End Class
