' Exercises the data layer directly: a DeklaritTransaction scoping an eaSite adapter update, and
' the clsDatabaseFunctions site and asset calls that the screens use. Each outcome is checked by
' plain SQL through Scalar.
Imports ValtatiaAsset

''' <summary>The data layer and clsDatabaseFunctions as the screens call them.</summary>
Public Class DataTests

    <Fact>
    Public Sub SavedOnCommitUndoneWithout()
        Dim strName As String = Unique("T")
        ' The uncommitted pass comes first and uses the same name, so the count of 1 after the
        ' committed pass can only come from that pass.
        For Each blnCommit As Boolean In {False, True}
            Using trans As New DeklaritTransaction
                Dim ds As New eaSiteDataSet
                ds.eaSite.AddeaSiteRow(strName, "d", "n", True)
                Dim da As New eaSiteDataAdapter
                da.Update(ds)
                ' Without Commit, disposing the transaction at End Using leaves no row behind.
                If blnCommit Then trans.Commit()
            End Using
            Assert.Equal(If(blnCommit, 1L, 0L), CLng(Scalar("SELECT COUNT(*) FROM eaSite WHERE SiteName = @p0", strName)))
        Next
    End Sub

    <Fact>
    Public Sub InsertFetchByIdAndNameDeleteDeactivates()
        Dim strName As String = Unique("S")
        Assert.True(clsDatabaseFunctions.SiteInsert(strName, "desc", "notes", True))
        Dim lngID As Long = clsDatabaseFunctions.getSiteID(strName)
        Dim ds As New eaSiteDataSet
        Dim da As New eaSiteDataAdapter
        ' Fills the dataset with the single site of that ID.
        da.Fill(ds, lngID)
        Assert.Equal("desc", ds.eaSite(0).SiteDescription)
        Assert.Equal(1, clsDatabaseFunctions.SiteGetDataset(strName, True).Tables(0).Rows.Count)

        Assert.True(clsDatabaseFunctions.SiteDelete(lngID))
        ' After the delete, the listing called with True no longer shows the site.
        Assert.Equal(0, clsDatabaseFunctions.SiteGetDataset(strName, True).Tables(0).Rows.Count)
        ' The name is still found by ID, so the delete kept the row.
        Assert.Equal(strName, clsDatabaseFunctions.getSiteName(lngID))
        ' Long.MaxValue matches no site, and the update reports False.
        Assert.False(clsDatabaseFunctions.SiteUpdate(Long.MaxValue, strName, "d", "n", True))
    End Sub

    <Fact>
    Public Sub OverdueCountOverGivenSql()
        ' A baseline count, since assets left by other tests may already be overdue.
        Dim lngBefore As Long = clsDatabaseFunctions.CheckedOutCheckOverDue()
        Dim strNo As String = Unique("A")
        Assert.True(clsDatabaseFunctions.AssetInsert(0, 0, "", 1, "", 0, "", "", "", "", "", 0, 0, 0, 0, 0, _
            Today, Today, Today, Today, Today, strNo, 0, False, Nothing, False, Today))
        Dim lngID As Long = clsDatabaseFunctions.getAssetID(strNo)
        ' Checked out and due back two days ago, the asset counts as overdue.
        Scalar("UPDATE eaAsset SET AssetIsCheckedOut = 1, AssetDueBackDate = @p0 WHERE AssetID = @p1", Today.AddDays(-2), lngID)
        Assert.Equal(lngBefore + 1, clsDatabaseFunctions.CheckedOutCheckOverDue())
        ' Due back today, it is no longer counted.
        Scalar("UPDATE eaAsset SET AssetDueBackDate = @p0 WHERE AssetID = @p1", Today, lngID)
        Assert.Equal(lngBefore, clsDatabaseFunctions.CheckedOutCheckOverDue())
    End Sub

End Class
