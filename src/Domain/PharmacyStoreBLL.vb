Imports System.Configuration
Imports System.Web
Imports Npgsql
Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    ' The pharmacy store's reads and writes for the Damage Entry, against PostgreSQL.
    Public Class PharmacyStoreBLL

        Private Function OpenConnection() As NpgsqlConnection
            ' Each call opens a new connection from the "PharmacyStore" connection string; callers
            ' dispose it with Using.
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("PharmacyStore").ConnectionString)
            con.Open()
            Return con
        End Function

        ' Values go in as parameters @p0, @p1, ... in their order; Nothing goes in as NULL.
        Private Function NewCommand(ByVal con As NpgsqlConnection, ByVal sql As String, ByVal ParamArray values As Object()) As NpgsqlCommand
            ' Parameter names go by position: the first value is @p0, so the order of the
            ' arguments must match the SQL text.
            Dim cmd As New NpgsqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                ' Nothing is replaced by DBNull.Value so that the parameter is sent as NULL.
                cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return cmd
        End Function

        Private Function GetTable(ByVal sql As String, ByVal ParamArray values As Object()) As DataTable
            Dim dt As New DataTable
            Using con As NpgsqlConnection = OpenConnection()
                Using adapter As New NpgsqlDataAdapter(NewCommand(con, sql, values))
                    ' The connection is already open; the table gets one column for each selected
                    ' field, and the connection closes when the Using ends, even on error.
                    adapter.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ' The page's number text as a number; empty text as NULL.
        Private Function ToNumber(ByVal text As String) As Object
            ' Whitespace-only text also counts as empty, so "  " gives NULL.
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            ' CDec uses the current culture and throws on text that is not a number; inside
            ' SaveDamageEntry that exception becomes the returned message.
            Return CDec(text)
        End Function

        ' Rate and amount decimals of the signed-in hospital.
        Public Function GetInventorySettingsForHospital() As DataTable
            ' The hospital comes from session "HoCode"; if the session has no value, the parameter
            ' is NULL and no row matches.
            Return GetTable("SELECT HON_INVENTORYDECIMAL, HON_DECIMAL FROM PMSHOSPITAL WHERE MH_CODE = @p0", HttpContext.Current.Session("HoCode"))
        End Function

        Public Function GetStoreParams(ByVal store As String) As DataTable
            Return GetTable("SELECT PSN_GRNQTYDECIMAL FROM PSTSTORE WHERE ST_CODE = @p0", store)
        End Function

        ' The next damage serial number.
        Public Function GetSlNo() As Integer
            Using con As NpgsqlConnection = OpenConnection()
                ' DM_NO is cast to integer, so every stored DM_NO must be numeric text. With no
                ' rows, COALESCE gives 0 and the result is 1; if the largest is 7, the result is
                ' 8. The number is not reserved, and SaveDamageEntry returns Duplicate_DMNO for a
                ' reused one.
                Return CInt(NewCommand(con, "SELECT COALESCE(MAX(CAST(DM_NO AS integer)), 0) + 1 FROM PSTDAMAST").ExecuteScalar())
            End Using
        End Function

        ' "True" when stored; Nothing when a batch holds less than its item's quantity; "Duplicate_DMNO" when the
        ' serial number exists; the error's text on any other failure. Nothing is stored unless all of it is.
        Public Function SaveDamageEntry(ByVal dto As DamageDto) As String
            ' Every exception, including connection and conversion errors, is returned as its
            ' message instead of being thrown.
            Try
                Using con As NpgsqlConnection = OpenConnection()
                    Using tran As NpgsqlTransaction = con.BeginTransaction()
                        ' The check runs before any insert, so returning here leaves nothing
                        ' written.
                        If CLng(NewCommand(con, "SELECT COUNT(*) FROM PSTDAMAST WHERE DM_NO = @p0", dto.DM_NO).ExecuteScalar()) > 0 Then
                            Return "Duplicate_DMNO"
                        End If
                        ' The master row is inserted first so that its generated DMC_SLNO can key
                        ' the detail rows.
                        Dim slno As String = CStr(NewCommand(con, "INSERT INTO PSTDAMAST (DM_NO, DMD_DATE, DMC_DESCRIPTION, DMN_AMOUNT, DMC_CANCEL, ST_CODE, MH_CODE, US_CODE) " &
                            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7) RETURNING DMC_SLNO",
                            dto.DM_NO, dto.DMD_DATE, dto.DMC_DESCRIPTION, ToNumber(dto.DMN_AMOUNT), dto.DMC_CANCEL, dto.ST_CODE, dto.MH_CODE, dto.US_CODE).ExecuteScalar())
                        ' Removed items are left out, so an entry can be saved with no detail rows
                        ' at all.
                        For Each item As DamageItemDto In dto.DamageItem.FindAll(Function(i) Not i.Removed)
                            NewCommand(con, "INSERT INTO PSTDAMDET (DMC_SLNO, IT_CODE, ITC_BATCHNO, ITC_SLNO, ITC_DOCNO, ITC_DOCTYPE, ITD_EXPDATE, ITC_PURTYPE, DAN_QTY, ITN_PRATE, DAN_AMOUNT) " &
                                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                                slno, item.IT_CODE, item.ITC_BATCHNO, item.ITC_SLNO, item.ITC_DOCNO, item.ITC_DOCTYPE, item.ITD_EXPDATE, item.ITC_PURTYPE,
                                ToNumber(item.DAN_QTY), ToNumber(item.ITN_PRATE), ToNumber(item.DAN_AMOUNT)).ExecuteNonQuery()
                            ' The ITN_QTY >= condition makes the subtraction conditional: if the
                            ' batch holds 5 and DAN_QTY is 8, no row matches, updated is 0 and the
                            ' entry rolls back. @p4 serves both uses from one value.
                            Dim updated As Integer = NewCommand(con, "UPDATE PSTITEMBATCH SET ITN_QTY = ITN_QTY - @p4 " &
                                "WHERE ST_CODE = @p0 AND IT_CODE = @p1 AND ITC_BATCHNO = @p2 AND ITC_SLNO = @p3 AND ITN_QTY >= @p4",
                                dto.ST_CODE, item.IT_CODE, item.ITC_BATCHNO, item.ITC_SLNO, ToNumber(item.DAN_QTY)).ExecuteNonQuery()
                            ' Also 0 when no batch row matches the store, item, batch number and
                            ' serial.
                            If updated = 0 Then
                                tran.Rollback()
                                Return Nothing
                            End If
                        Next
                        ' Only here do the master row, the details and the stock changes become
                        ' permanent, all together.
                        tran.Commit()
                        Return "True"
                    End Using
                End Using
            Catch ex As Exception
                ' When an exception occurs before Commit, the writes are left uncommitted.
                Return ex.Message
            End Try
        End Function

        ' Marks the entry cancelled with the reason and user, and puts its items' quantities back on their batches.
        Public Function deleteDamageEntry(ByVal dto As DamageDto) As Boolean
            ' Only the first item carries the reason; with no items the reason is NULL.
            Dim reason As String = If(dto.DamageItem.Count > 0, dto.DamageItem(0).Reason_Delete, Nothing)
            Using con As NpgsqlConnection = OpenConnection()
                Using tran As NpgsqlTransaction = con.BeginTransaction()
                    ' DMC_CANCEL <> 'Y' stops an entry from being cancelled twice, so stock is
                    ' never restored twice; a row whose DMC_CANCEL is NULL also fails this test
                    ' and is not updated.
                    If NewCommand(con, "UPDATE PSTDAMAST SET DMC_CANCEL = @p1, DMC_REASON = @p2, DMC_CANCELUSER = @p3 " &
                        "WHERE DMC_SLNO = @p0 AND ST_CODE = @p4 AND DMC_CANCEL <> 'Y'",
                        dto.DMC_SLNO, dto.DMC_CANCEL, reason, dto.US_CODE, dto.ST_CODE).ExecuteNonQuery() = 0 Then
                        ' Returning before Commit leaves the transaction uncommitted, so nothing
                        ' changes.
                        Return False
                    End If
                    ' Adds each detail's quantity back onto its matching batch in the store,
                    ' reversing the save; a batch at 2 with a detail of 3 goes back to 5.
                    NewCommand(con, "UPDATE PSTITEMBATCH B SET ITN_QTY = B.ITN_QTY + D.DAN_QTY FROM PSTDAMDET D " &
                        "WHERE D.DMC_SLNO = @p0 AND B.ST_CODE = @p1 AND B.IT_CODE = D.IT_CODE AND B.ITC_BATCHNO = D.ITC_BATCHNO AND B.ITC_SLNO = D.ITC_SLNO",
                        dto.DMC_SLNO, dto.ST_CODE).ExecuteNonQuery()
                    tran.Commit()
                    Return True
                End Using
            End Using
        End Function

        ' The store's entries; whereCondition is the page's own filter text, appended as it is.
        Public Function Viewdamagedetail(ByVal whereCondition As String, ByVal store As String) As DataTable
            ' Only the store is a parameter; whereCondition is joined on after it, so it must be
            ' empty or begin with a connective such as AND. Entries without a matching PMSUSER row
            ' are dropped by the join.
            Return GetTable("SELECT PSTDAMAST.DMC_SLNO, PSTDAMAST.DM_NO, PSTDAMAST.DMD_DATE, PSTDAMAST.DMC_DESCRIPTION, PSTDAMAST.DMN_AMOUNT, PMSUSER.USC_NAME, PSTDAMAST.DMC_CANCEL " &
                "FROM PSTDAMAST JOIN PMSUSER ON PMSUSER.US_CODE = PSTDAMAST.US_CODE WHERE PSTDAMAST.ST_CODE = @p0 " & whereCondition, store)
        End Function

        ' One entry's items with its master.
        Public Function GetDamageEntries(ByVal slno As String) As DataTable
            ' The inner joins drop detail rows whose item or category is missing, and an entry
            ' with no details returns no rows at all, not even its master.
            Return GetTable("SELECT M.DMC_SLNO, M.DM_NO, M.DMD_DATE, M.DMC_DESCRIPTION, M.DMN_AMOUNT, M.DMC_CANCEL, C.MCC_ALIAS, I.ITC_DESC, D.ITC_DOCNO, D.ITC_DOCTYPE, " &
                "D.ITC_SLNO, D.IT_CODE, D.ITC_BATCHNO, D.ITD_EXPDATE AS ITD_EXPDATE_1, D.DAN_QTY, D.ITC_PURTYPE, D.ITN_PRATE, D.DAN_AMOUNT " &
                "FROM PSTDAMAST M JOIN PSTDAMDET D ON D.DMC_SLNO = M.DMC_SLNO JOIN PSTITEM I ON I.IT_CODE = D.IT_CODE JOIN PSTCATEGORY C ON C.MC_CODE = I.MC_CODE " &
                "WHERE M.DMC_SLNO = @p0 ORDER BY I.ITC_DESC, D.ITC_BATCHNO", slno)
        End Function

        ' The item's category, unit, maker and stock.
        Public Function GetMedicinebyname(ByVal itemcode As String) As DataTable
            ' Stock is summed over the item's batches in every store and is NULL when there are
            ' none; the left joins keep items that have no unit or maker.
            Return GetTable("SELECT C.MCC_ALIAS, C.MC_CODE, (SELECT SUM(B.ITN_QTY) FROM PSTITEMBATCH B WHERE B.IT_CODE = I.IT_CODE) AS ITN_QOH, I.ITC_PURTYPE, I.ITN_LPRATE, " &
                "I.ITN_ORIGINALMRP, U.UNC_ALIAS, U.UN_CODE, F.MFC_DESC, I.ITC_FRETYPE, C.MCC_STOCKABLE, C.MCC_BATCHRQD " &
                "FROM PSTITEM I JOIN PSTCATEGORY C ON C.MC_CODE = I.MC_CODE LEFT JOIN PSTUNIT U ON U.UN_CODE = I.UN_CODE LEFT JOIN PSTMANUFACTURER F ON F.MF_CODE = I.MF_CODE " &
                "WHERE I.IT_CODE = @p0", itemcode)
        End Function

        ' 1 when the store's monthly process of that type is recorded for the date's month, else 0.
        Public Function CheckMonthlyProcessExists(ByVal store As String, ByVal day As DateTime, ByVal type As String) As Integer
            Using con As NpgsqlConnection = OpenConnection()
                ' date_trunc moves @p1 to the first of its month, so a day of 17 March matches
                ' only a row whose MPD_MONTH is 1 March.
                Return If(CLng(NewCommand(con, "SELECT COUNT(*) FROM PSTMONTHLYPROCESS WHERE ST_CODE = @p0 AND MPD_MONTH = date_trunc('month', @p1) AND MPC_TYPE = @p2",
                    store, day, type).ExecuteScalar()) > 0, 1, 0)
            End Using
        End Function

        ' The store's batches in stock of the items whose name holds the word.
        Public Function SearchDamageItemBatches(ByVal word As String, ByVal store As String) As DataTable
            ' Word must not be Nothing. It is upper-cased and wrapped in %, so an empty word
            ' matches every item, and % or _ inside it act as wildcards.
            Return GetTable("SELECT B.*, I.ITC_DESC FROM PSTITEMBATCH B JOIN PSTITEM I ON I.IT_CODE = B.IT_CODE " &
                "WHERE B.ST_CODE = @p0 AND B.ITN_QTY > 0 AND UPPER(I.ITC_DESC) LIKE @p1 ORDER BY I.ITC_DESC, B.ITD_EXPDATE", store, "%" & word.ToUpper() & "%")
        End Function
    End Class
End Namespace
