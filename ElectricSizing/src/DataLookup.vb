' Loads lookup data from Jet databases through dbComp into module-level state, and answers lookups
' from that state. GetAllMetaData and GetAllMessages fill hashTableGetMetaData and
' hashTableGetMessage from datatest.mdb, and Lookfor and LookforString read those tables by key,
' so a loader must run before its lookup returns anything but the default. Each loader takes the
' same steps on a fresh dbComp: open a connection, set a text query, execute or fill, then release
' the reader or adapter and close the connection in Finally. IsAgree reads and rewrites the first
' counter row in the storage database; the other loaders fill dsCouplersData, FailedMessages and
' tolosizeReleasedDate.
Imports System.Data.OleDb
Module DataLookup

    ''' <summary>
    ''' Returns the value stored under the decimal text of Key, converted to Double; an empty table
    ''' or a missing key gives 0. For Key 12 the table is probed with "12". If the stored text is
    ''' not a number, CType throws and the catch reports it. The result then stays at the 0 set
    ''' first, because the failing assignment never completes.
    ''' </summary>
    Public Function Lookfor(ByVal Key As Int16) As Double
        Try
            Lookfor = 0
            If hashTableGetMetaData.Count > 0 Then
                If hashTableGetMetaData.ContainsKey(Key.ToString) Then
                    Lookfor = CType(hashTableGetMetaData.Item(Key.ToString).ToString, Double)
                Else
                    Lookfor = 0
                End If
            End If
            Lookfor = Lookfor
        Catch ex As Exception
            report_error("DataLookup.Lookfor", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Rows go in with Add. A repeated ID, or a second call without clearing the table, throws at
    ''' that row. The inner catch reports and closes the reader, so the remaining rows are not
    ''' loaded.
    ''' </summary>
    Public Sub GetAllMetaData()

        Dim Sql As String = String.Empty

        Sql = "SELECT ID,Data FROM DataTable"

        Dim TheDBComp As dbComp

        Dim datareader As OleDbDataReader

        TheDBComp = New dbComp

        ' Opening must come first, because it creates the command that setQuery fills in. After a
        ' failed open the command has no connection, and executeQuery reports the error.
        TheDBComp.openDBConnectionDataTest()

        TheDBComp.setQuery(Sql, False)

        ' When the query fails this is Nothing or an already closed reader, and the two checks
        ' below screen out both.
        datareader = TheDBComp.executeQuery()

        Try
            If Not datareader Is Nothing Then
                If datareader.IsClosed = False Then
                    Try
                        Do While datareader.Read
                            ' Each row's ID and Data are trimmed and passed through CheckNull
                            ' before going into the table.
                            hashTableGetMetaData.Add(CheckNull(datareader.Item("ID").ToString.Trim, "System.Int32"), _
                                      CheckNull(datareader.Item("Data").ToString.Trim, "System.String") _
                                      )
                        Loop
                    Catch ex As Exception
                        report_error("DataLookup.GetAllMetaData", "Exception", "Exception: " & ex.ToString)
                        datareader.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            report_error("DataLookup.GetAllMetaData", "Exception", "Exception: " & ex.ToString)
            datareader.Close()
        Finally
            ' The reader is closed here on success as well, then the connection; closing an
            ' already closed reader has no effect.
            If TheDBComp IsNot Nothing Then
                If datareader IsNot Nothing Then datareader.Close()
                TheDBComp.closeDBConnection()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Returns the text stored under the decimal text of Key, or an empty string when the table is
    ''' empty or lacks the key. A fault reading the table is reported, and the result stays at the
    ''' empty string set first.
    ''' </summary>
    Public Function LookforString(ByVal Key As Int16) As String
        Try
            LookforString = String.Empty
            If hashTableGetMessage.Count > 0 Then
                If hashTableGetMessage.ContainsKey(Key.ToString) Then
                    LookforString = hashTableGetMessage.Item(Key.ToString).ToString
                Else
                    LookforString = String.Empty
                End If
            End If
            LookforString = LookforString
        Catch ex As Exception
            report_error("DataLookup.LookforString", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Loads ErrorTable from datatest.mdb into hashTableGetMessage with the same steps and failure
    ''' handling as GetAllMetaData.
    ''' </summary>
    Public Sub GetAllMessages()

        Dim Sql As String = String.Empty

        Sql = "SELECT ID,String FROM ErrorTable"

        Dim TheDBComp As dbComp

        Dim datareader As OleDbDataReader

        TheDBComp = New dbComp

        TheDBComp.openDBConnectionDataTest()

        TheDBComp.setQuery(Sql, False)

        datareader = TheDBComp.executeQuery()

        Try
            If Not datareader Is Nothing Then
                If datareader.IsClosed = False Then
                    Try
                        Do While datareader.Read
                            hashTableGetMessage.Add(CheckNull(datareader.Item("ID").ToString.Trim, "System.Int32"), _
                                      CheckNull(datareader.Item("String").ToString.Trim, "System.String") _
                                      )
                        Loop
                    Catch ex As Exception
                        report_error("DataLookup.GetAllMessages", "Exception", "Exception: " & ex.ToString)
                        datareader.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            report_error("DataLookup.GetAllMessages", "Exception", "Exception: " & ex.ToString)
            datareader.Close()
        Finally
            If TheDBComp IsNot Nothing Then
                If datareader IsNot Nothing Then datareader.Close()
                TheDBComp.closeDBConnection()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Returns VersionInfo from the Electric database and stores ReleasedDate in the module-level
    ''' tolosizeReleasedDate. With several rows, the last row read wins. With no rows, or on
    ''' failure, both stay empty.
    ''' </summary>
    Public Function GetVersionInformation() As String

        Dim Version As String = String.Empty

        ' Cleared first so that a failed or empty read never leaves a date from an earlier call.
        tolosizeReleasedDate = String.Empty

        Dim Sql As String = String.Empty

        Sql = "SELECT VersionInfo,ReleasedDate FROM VersionInformation"

        Dim TheDBComp As dbComp

        Dim datareader As OleDbDataReader

        TheDBComp = New dbComp

        TheDBComp.openDBConnectionElectric()

        TheDBComp.setQuery(Sql, False)

        datareader = TheDBComp.executeQuery()

        Try
            If Not datareader Is Nothing Then
                If datareader.IsClosed = False Then
                    Try
                        Do While datareader.Read
                            Version = CheckNull(datareader.Item("VersionInfo").ToString.Trim, "System.String")
                            tolosizeReleasedDate = CheckNull(datareader.Item("ReleasedDate").ToString.Trim, "System.String")
                        Loop
                    Catch ex As Exception
                        ' A read error closes the reader without a report, and whatever was read
                        ' up to then is still returned.
                        datareader.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            report_error("DataLookup.GetVersionInformation", "Exception", "Exception: " & ex.ToString)
            datareader.Close()
        Finally
            If TheDBComp IsNot Nothing Then
                If datareader IsNot Nothing Then datareader.Close()
                TheDBComp.closeDBConnection()
            End If
        End Try

        Return Version

    End Function
    ''' <summary>
    ''' Reads the first row of AGREECONFIGURABLE from the storage database. Column 3 is treated as a
    ''' counter, column 2 as its limit and column 0 as the LoginID. The method writes back the new
    ''' count, strVersionInfo and the current time. A counter of 0 moves to 1 and returns False.
    ''' Otherwise the counter goes up by one, and reaching the limit resets it to 0; both of these
    ''' cases return True. An empty table or any error returns False.
    ''' </summary>
    Public Function IsAgree(ByVal strVersionInfo As String) As Boolean
        Dim strSql As String = String.Empty
        Dim strCon As String = String.Empty
        Dim liCounter As Integer = 0
        Dim oleDbAdapterLocal As OleDbDataAdapter
        Dim dbCompLocal As dbComp
        Dim dsLocal As DataSet = New DataSet
        dbCompLocal = New dbComp
        Try
            dbCompLocal.openDBConnectionElectricStorage()
            dbCompLocal.setQuery("SELECT * FROM AGREECONFIGURABLE", False)
            oleDbAdapterLocal = dbCompLocal.GetOleDbAdapter()
            dsLocal = New DataSet()
            oleDbAdapterLocal.Fill(dsLocal, "AGREECONFIGURABLE")

            If dsLocal.Tables("AGREECONFIGURABLE").Rows.Count > 0 Then
                ' Column 3 is compared and incremented through late binding, so it has to hold a
                ' number.
                If dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(3) = 0 Then
                    liCounter = dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(3) + 1
                    ' The version is bound to the single ? placeholder by position. The counter,
                    ' timestamp and LoginID are written into the SQL text, with the timestamp in
                    ' the current culture's format.
                    strSql = "Update AGREECONFIGURABLE set VersionInfo = ?, Agreed = " & liCounter & ", LoginDtTime = '" & DateTime.Now.ToString & "' where LoginID = " & Convert.ToInt32(dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(0)) & " "
                    strCon = dbComp.strConElectricStoragePath
                    Try
                        ' Each update uses its own connection, built from the storage path, rather
                        ' than the dbComp connection used for the read. Using closes it even when
                        ' ExecuteNonQuery throws.
                        Using dbConLocal As OleDbConnection = New OleDbConnection(strCon)
                            Dim dbCmdLocal As OleDbCommand = New OleDbCommand(strSql, dbConLocal)
                            dbCmdLocal.Parameters.AddWithValue("@VersionInfo", strVersionInfo.ToString)
                            dbCmdLocal.Connection.Open()
                            dbCmdLocal.ExecuteNonQuery()
                            dbCmdLocal.Connection.Close()
                        End Using
                    Catch ex As Exception
                        report_error("DataLookup.IsAgree Sub", "Exception", "Exception: " & ex.ToString)
                    End Try
                    ' A failed update in this branch is reported, but the result is False either
                    ' way.
                    Return False
                Else
                    liCounter = dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(3) + 1
                    ' Column 2 goes through CheckNull as an Int32 before the comparison. With
                    ' limit 3 and a stored counter of 2, liCounter is 3, so the row resets to 0
                    ' and True is returned.
                    If Electric.CheckNull(dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(2), "System.Int32") = liCounter Then
                        strSql = "Update AGREECONFIGURABLE set VersionInfo = ?, Agreed = 0, LoginDtTime = '" & DateTime.Now.ToString & "' where LoginID = " & Convert.ToInt32(dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(0)) & " "
                        strCon = dbComp.strConElectricStoragePath
                        Try
                            Using dbConLocal As OleDbConnection = New OleDbConnection(strCon)
                                Dim dbCmdLocal As OleDbCommand = New OleDbCommand(strSql, dbConLocal)
                                dbCmdLocal.Parameters.AddWithValue("@VersionInfo", strVersionInfo.ToString)
                                dbCmdLocal.Connection.Open()
                                dbCmdLocal.ExecuteNonQuery()
                                dbCmdLocal.Connection.Close()
                            End Using
                        Catch ex As Exception
                            report_error("DataLookup.IsAgree Sub 2", "Exception", "Exception: " & ex.ToString)
                            Return False
                        End Try
                        Return True
                    Else
                        ' Below the limit the incremented count is stored: with limit 3 and a
                        ' counter of 1, the row gets 2 and True is returned.
                        strSql = "Update AGREECONFIGURABLE set VersionInfo = ?, Agreed = " & liCounter & ", LoginDtTime = '" & DateTime.Now.ToString & "' where LoginID = " & Convert.ToInt32(dsLocal.Tables("AGREECONFIGURABLE").Rows(0).Item(0)) & " "
                        strCon = dbComp.strConElectricStoragePath
                        Try
                            Using dbConLocal As OleDbConnection = New OleDbConnection(strCon)
                                Dim dbCmdLocal As OleDbCommand = New OleDbCommand(strSql, dbConLocal)
                                dbCmdLocal.Parameters.AddWithValue("@VersionInfo", strVersionInfo.ToString)
                                dbCmdLocal.Connection.Open()
                                dbCmdLocal.ExecuteNonQuery()
                                dbCmdLocal.Connection.Close()
                            End Using
                        Catch ex As Exception
                            report_error("DataLookup.IsAgree Sub 3", "Exception", "Exception: " & ex.ToString)
                            Return False
                        End Try
                        Return True
                    End If
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            report_error("DataLookup.IsAgree", "Exception", "Exception: " & ex.ToString)
            dsLocal.Dispose()
            Return False
        Finally
            ' Finally runs after each Return above, so the dataset is disposed and the read
            ' connection closed on every path.
            If dbCompLocal IsNot Nothing Then
                dsLocal.Dispose()
                dbCompLocal.closeDBConnection()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Replaces dsCouplersData with a new DataSet that holds every row of Couplers from the
    ''' Electric database. Earlier contents are dropped even if the fill then fails.
    ''' </summary>
    Public Sub GetCouplersData()

        Dim dbCompLocal As dbComp = New dbComp
        Dim oleDbAdapterLocal As OleDbDataAdapter = New OleDbDataAdapter
        dbCompLocal.openDBConnectionElectric()
        Try
            Dim strCouplerData As String = String.Empty
            strCouplerData = "SELECT * FROM Couplers"
            dbCompLocal.setQuery(strCouplerData, False)
            ' The adapter created above is replaced by one that wraps dbComp's command, so Fill
            ' runs the query on the connection opened above.
            oleDbAdapterLocal = dbCompLocal.GetOleDbAdapter()
            dsCouplersData = New DataSet()
            oleDbAdapterLocal.Fill(dsCouplersData, "Couplers")
        Catch ex As Exception
            report_error("DataLookup.GetCouplersData", "Exception", "Exception: " & ex.ToString)
            oleDbAdapterLocal.Dispose()
        Finally
            If dbCompLocal IsNot Nothing Then
                oleDbAdapterLocal.Dispose()
                ' Disposing the adapter does not end the connection; closeDBConnection closes it.
                dbCompLocal.closeDBConnection()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Fills FailedMessages(ID) with the message texts of UserSettings.Language from MultiLang.mdb.
    ''' An ID outside 0 to 66 stops the load at that row, as in the loaders above.
    ''' </summary>
    Public Sub GetFailedMessages()

        Dim Sql As String = String.Empty

        Sql = "SELECT ID,Message FROM FailedMessages WHERE Language = ?"

        Dim TheDBComp As dbComp

        Dim datareader As OleDbDataReader

        TheDBComp = New dbComp

        TheDBComp.openDBConnectionSizing()

        TheDBComp.setQuery(Sql, False)

        ' The parameter has to be added after setQuery and before executeQuery, which clears the
        ' command's parameters once it runs. OLE DB binds it to the ? by position.
        TheDBComp.addParameter("Language", OleDbType.VarChar, ParameterDirection.Input, UserSettings.Language)

        datareader = TheDBComp.executeQuery()

        Try
            If Not datareader Is Nothing Then
                If datareader.IsClosed = False Then
                    Try
                        Do While datareader.Read
                            ' The ID column selects the array slot, and CheckNull receives the raw
                            ' field rather than trimmed text.
                            FailedMessages(CInt(datareader.Item("ID"))) = CheckNull(datareader.Item("Message"), "System.String")
                        Loop
                    Catch ex As Exception
                        ' A failure here closes the reader without a report, so messages loaded
                        ' before the bad row stay in place.
                        datareader.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            report_error("DataLookup.GetFailedMessages", "Exception", "Exception: " & ex.ToString)
            datareader.Close()
        Finally
            If TheDBComp IsNot Nothing Then
                If datareader IsNot Nothing Then datareader.Close()
                TheDBComp.closeDBConnection()
            End If
        End Try

    End Sub
End Module
