' Stand-in for the help desk web service and its proxy: the service is a separate server of the
' bank that can't be had here. It does the service's work in memory: the SG applications come from
' SGApplications.xml beside this file, and the amendments live as long as the site's process.
Namespace MelleLio.WsHelpDesk.Proxy

    ''' <summary>
    ''' Every instance reads and writes the one shared Store, so an amendment saved through one
    ''' RequestClient is seen by all the others. Every public method that touches Store takes a lock
    ''' on it first.
    ''' </summary>
    Public Class RequestClient
        ''' <summary>
        ''' Built once, from the XML file plus an empty amendment table, when the class is first
        ''' used. Nothing writes the data back, so amendments last only as long as the process.
        ''' </summary>
        Private Shared ReadOnly Store As DataSet = LoadStore()

        Private Shared Function LoadStore() As DataSet
            Dim ds As New DataSet()
            ' The path is relative to the site's root folder. The XML must yield a table named
            ' SGApplication, because Applications looks it up by that name.
            ds.ReadXml(HttpRuntime.AppDomainAppPath & "stubs/SGApplications.xml")
            Dim amendments As DataTable = ds.Tables.Add("SGAmendment")
            Dim id As DataColumn = amendments.Columns.Add("sgAmendmentId", GetType(Integer))
            ' Ids start at 1 and rise by one, so 0 is never assigned. SaveSGAmendment relies on
            ' this to treat 0 as a new amendment. The primary key set below is what lets
            ' FindAmendment use Rows.Find.
            id.AutoIncrement = True
            id.AutoIncrementSeed = 1
            amendments.PrimaryKey = {id}
            amendments.Columns.Add("SGApplicationId", GetType(Integer))
            amendments.Columns.Add("NewSGQty", GetType(Integer))
            amendments.Columns.Add("NewSGAmount", GetType(Decimal))
            amendments.Columns.Add("NewGoodsDescription")
            amendments.Columns.Add("UserId", GetType(Integer))
            amendments.Columns.Add("OrgElementId", GetType(Integer))
            Return ds
        End Function

        Private Shared ReadOnly Property Applications As DataTable
            Get
                Return Store.Tables("SGApplication")
            End Get
        End Property

        Private Shared ReadOnly Property Amendments As DataTable
            Get
                Return Store.Tables("SGAmendment")
            End Get
        End Property

        ' The SG applications that match, as a table of their own.
        Private Shared Function SelectApplications(ByVal match As Func(Of DataRow, Boolean)) As DataSet
            Dim result As New DataSet()
            ' Clone copies only the schema. ImportRow then copies the matching rows, so callers
            ' get a detached copy they can bind or extend without changing Store.
            result.Tables.Add(Applications.Clone())
            For Each row As DataRow In Applications.Rows
                If match(row) Then result.Tables(0).ImportRow(row)
            Next
            Return result
        End Function

        Private Shared Function FindApplication(ByVal sgid As Integer, ByVal orgElementId As Integer) As DataRow
            For Each row As DataRow In Applications.Rows
                ' Both the id and the org must match. An application of another org therefore
                ' throws the same "does not exist" error as an unknown id.
                If CInt(row("SGApplicationId")) = sgid AndAlso CInt(row("OrgElementId")) = orgElementId Then Return row
            Next
            ' This message reaches the user unchanged as the page's alert; with no application
            ' picked it reads "SG application 0 does not exist."
            Throw New ApplicationException("SG application " & sgid & " does not exist.")
        End Function

        Private Shared Function FindAmendment(ByVal sgAmendmentId As Integer, ByVal orgElementId As Integer) As DataRow
            Dim row As DataRow = Amendments.Rows.Find(sgAmendmentId)
            ' As with applications, an amendment of another org is reported as missing, not as
            ' belonging to someone else.
            If row Is Nothing OrElse CInt(row("OrgElementId")) <> orgElementId Then
                Throw New ApplicationException("SG amendment " & sgAmendmentId & " does not exist.")
            End If
            Return row
        End Function

        Public Function Load_SGOngoingTasks(ByVal status As String, ByVal orgElementId As Integer) As DataSet
            SyncLock Store
                ' Status is compared as an exact string, and the org must match. For example,
                ' application 4 of status "2" is left out of a status "1" list.
                Return SelectApplications(Function(row) CStr(row("Status")) = status AndAlso CInt(row("OrgElementId")) = orgElementId)
            End SyncLock
        End Function

        Public Function Load_BySGGrid(ByVal sgid As Integer, ByVal orgElementId As Integer) As DataSet
            SyncLock Store
                Dim application As DataRow = FindApplication(sgid, orgElementId)
                ' Comparing by reference picks exactly the row just found, so the result has one
                ' row, or FindApplication has already thrown.
                Return SelectApplications(Function(row) row Is application)
            End SyncLock
        End Function

        ''' <summary>
        ''' Amendment id 0 adds an amendment to the SG application; any other id changes that
        ''' amendment. Returns the amendment id it was called with.
        ''' </summary>
        Public Function SaveSGAmendment(ByVal sgAmendmentId As Integer, ByVal sgid As Integer, ByVal goodsAmount As String,
                                        ByVal newGoodsQty As Integer, ByVal newGoodsAmount As Decimal,
                                        ByVal newGoodsDescription As String,
                                        ByVal userId As Integer, ByVal orgElementId As Integer) As Integer
            SyncLock Store
                Dim row As DataRow
                If sgAmendmentId = 0 Then
                    ' Called only to throw if the application is unknown for this org; the row it
                    ' returns is not needed.
                    FindApplication(sgid, orgElementId)
                    row = Amendments.NewRow()
                    row("SGApplicationId") = sgid
                    row("OrgElementId") = orgElementId
                Else
                    row = FindAmendment(sgAmendmentId, orgElementId)
                End If
                row("NewSGQty") = newGoodsQty
                row("NewSGAmount") = newGoodsAmount
                row("NewGoodsDescription") = newGoodsDescription
                row("UserId") = userId
                ' The new row joins the table only after every field is set, so a failing
                ' assignment leaves nothing stored. Updates write straight into the stored row and
                ' keep its application and org.
                If sgAmendmentId = 0 Then Amendments.Rows.Add(row)
            End SyncLock
            ' The argument is returned as given, so a new amendment returns 0, not its new id.
            ' Callers find the id through SearchSGAmendment.
            Return sgAmendmentId
        End Function

        ''' <summary>
        ''' The amendments of the account's SG applications in the org.
        ''' </summary>
        Public Function SearchSGAmendment(ByVal accountId As Integer, ByVal orgElementId As Integer) As DataSet
            Dim result As New DataSet()
            ' The result has its own shape: only these five columns, with the application's
            ' ApplicantName carried as Name.
            Dim dt As DataTable = result.Tables.Add("SGAmendment")
            dt.Columns.Add("sgAmendmentId", GetType(Integer))
            dt.Columns.Add("Name")
            dt.Columns.Add("NewSGQty", GetType(Integer))
            dt.Columns.Add("NewSGAmount", GetType(Decimal))
            dt.Columns.Add("NewGoodsDescription")
            SyncLock Store
                For Each amendment As DataRow In Amendments.Rows
                    If CInt(amendment("OrgElementId")) = orgElementId Then
                        Dim application As DataRow = FindApplication(amendment("SGApplicationId"), orgElementId)
                        ' Amendments are matched to the account through their application's
                        ' AccountId. An account with none gets an empty table, not Nothing.
                        If CInt(application("AccountId")) = accountId Then
                            dt.Rows.Add(amendment("sgAmendmentId"), application("ApplicantName"), amendment("NewSGQty"),
                                        amendment("NewSGAmount"), amendment("NewGoodsDescription"))
                        End If
                    End If
                Next
            End SyncLock
            Return result
        End Function

        ''' <summary>
        ''' The amendment's SG application, with the amendment's new quantity, amount and description.
        ''' </summary>
        Public Function Load_SGAmendmentDetails(ByVal sgAmendmentId As Integer, ByVal orgElementId As Integer) As DataSet
            SyncLock Store
                Dim amendment As DataRow = FindAmendment(sgAmendmentId, orgElementId)
                ' Load_BySGGrid takes the same lock again; Monitor locks are re-entrant, so this
                ' does not deadlock. Its result is a detached copy, so the columns added below do
                ' not change Store.
                Dim result As DataSet = Load_BySGGrid(amendment("SGApplicationId"), orgElementId)
                For Each name As String In {"NewSGQty", "NewSGAmount", "NewGoodsDescription"}
                    ' Types are copied from the amendment table, so NewSGAmount stays Decimal in
                    ' the result.
                    result.Tables(0).Columns.Add(name, Amendments.Columns(name).DataType)
                    result.Tables(0).Rows(0)(name) = amendment(name)
                Next
                Return result
            End SyncLock
        End Function

        Public Sub DeleteSGAmendment(ByVal sgAmendmentId As Integer, ByVal sgApplicationId As Integer, ByVal orgElementId As Integer)
            SyncLock Store
                Dim amendment As DataRow = FindAmendment(sgAmendmentId, orgElementId)
                ' The amendment must belong to the named application too. On a mismatch it throws
                ' and nothing is removed.
                If CInt(amendment("SGApplicationId")) <> sgApplicationId Then
                    Throw New ApplicationException("SG amendment " & sgAmendmentId & " is not of SG application " & sgApplicationId & ".")
                End If
                ' The removed id is not reused, because the auto-increment keeps counting up.
                Amendments.Rows.Remove(amendment)
            End SyncLock
        End Sub
    End Class
End Namespace
