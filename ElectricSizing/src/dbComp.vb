' Wraps one OLE DB connection to one of several Jet databases, together with a single reusable
' command, reader and transaction. A caller opens the connection with one of the openDBConnection
' methods, sets the command text with setQuery, and can add parameters. It then reads with
' executeQuery or fills through GetOleDbAdapter, and finishes with closeDBConnection. An open
' method does nothing while the instance is already open, so one instance talks to one database at
' a time. Most methods catch and report their own exceptions, so a failed step shows up later as a
' missing connection, a Nothing result or a closed reader.
Imports System.Data.OleDb
Public Class dbComp

    Implements IDisposable

    ''' <summary>
    ''' These connection strings are shared and built once, when the class is first used, from the
    ''' value AppPath has at that moment.
    ''' </summary>
    Public Shared strConElectricPath As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Password=;Data Source= " & AppPath & "\Electric.4.12.2.mdb"
    ''' <summary>
    ''' Unlike the others, the storage database is located under the current user's roaming
    ''' application-data folder.
    ''' </summary>
    Public Shared strConElectricStoragePath As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Password=;Data Source= " & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenlenex\Electric.Storage.4.12.2.mdb"

    Public Shared strConDataTestPath As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Password=;Data Source= " & AppPath & "\datatest.mdb"
    Public Shared strConSizingPath As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Password=;Data Source= " & AppPath & "\MultiLang.mdb"

    Public Shared strCondbLMISizingPath As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;User ID=Admin;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;Data Source= " & AppPath & "\dbLMISizing.mdb"


    Private dbCon As OleDbConnection
    Private dbCmd As OleDbCommand
    Private dbTrans As OleDbTransaction
    Private cmdParam As OleDbParameter
    Private dbReader As OleDbDataReader

    Private strDSN As String

    ''' <summary>
    ''' True between a successful open and closeDBConnection; while it is set, every open method
    ''' does nothing.
    ''' </summary>
    Private dbOpenState As Boolean = False

    ''' <summary>
    ''' Set by executeQuery so that closeDBData knows a reader may still be open.
    ''' </summary>
    Private DBDataopenState As Boolean = False

    ''' <summary>
    ''' Never assigned, so it holds Nothing, and closeDBData's test against it is a plain Nothing
    ''' check.
    ''' </summary>
    Private NULL As DBNull

    Public Sub New()

    End Sub


    ''' <summary>
    ''' Connects to datatest.mdb and binds a new command to the connection. Returns True on success
    ''' and False when the open fails. When the instance is already open, nothing changes and the
    ''' unset result comes back as False. After a failed open, the command exists but has no
    ''' connection.
    ''' </summary>
    Public Function openDBConnectionDataTest() As Boolean
        Try
            If dbOpenState = False Then
                strDSN = strConDataTestPath
                dbCon = New OleDbConnection(strDSN)
                dbCmd = New OleDbCommand

                Try
                    dbCon.Open()
                    dbOpenState = True
                    dbCmd.Connection = dbCon
                Catch ex As Exception
                    dbOpenState = False
                    report_error("dbComp.openDBConnectionDataTest", "Exception", "Exception: " & ex.ToString)
                End Try

                Return dbOpenState
            End If
        Catch ex As Exception
            report_error("dbComp.openDBConnectionDataTest", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as openDBConnectionDataTest, for the Electric database.
    ''' </summary>
    Public Function openDBConnectionElectric() As Boolean
        Try
            If dbOpenState = False Then
                strDSN = strConElectricPath
                dbCon = New OleDbConnection(strDSN)
                dbCmd = New OleDbCommand

                Try
                    dbCon.Open()
                    dbOpenState = True
                    dbCmd.Connection = dbCon
                Catch ex As Exception
                    dbOpenState = False
                    report_error("dbComp.openDBConnectionElectric", "Exception", "Exception: " & ex.ToString)
                End Try

                Return dbOpenState
            End If
        Catch ex As Exception
            report_error("dbComp.openDBConnectionElectric", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Same steps as openDBConnectionDataTest, for the storage database; it also writes the full
    ''' connection string to the console.
    ''' </summary>
    Public Function openDBConnectionElectricStorage() As Boolean
        Try
            If dbOpenState = False Then
                strDSN = strConElectricStoragePath
                Console.WriteLine("Storage Path: " & strDSN.ToString)
                dbCon = New OleDbConnection(strDSN)
                dbCmd = New OleDbCommand

                Try
                    dbCon.Open()
                    dbOpenState = True
                    dbCmd.Connection = dbCon
                Catch ex As Exception
                    dbOpenState = False
                    report_error("dbComp.openDBConnectionElectricStorage", "Exception", "Exception: " & ex.ToString)
                End Try

                Return dbOpenState
            End If
        Catch ex As Exception
            report_error("dbComp.openDBConnectionElectricStorage", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Same steps as openDBConnectionDataTest, using strConSizingPath.
    ''' </summary>
    Public Function openDBConnectionSizing() As Boolean
        Try
            If dbOpenState = False Then
                strDSN = strConSizingPath
                dbCon = New OleDbConnection(strDSN)
                dbCmd = New OleDbCommand

                Try
                    dbCon.Open()
                    dbOpenState = True
                    dbCmd.Connection = dbCon
                Catch ex As Exception
                    dbOpenState = False
                    report_error("dbComp.openDBConnectionSizing", "Exception", "Exception: " & ex.ToString)
                End Try

                Return dbOpenState
            End If
        Catch ex As Exception
            report_error("dbComp.openDBConnectionSizing", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function




    ''' <summary>
    ''' Same steps as openDBConnectionDataTest, using strCondbLMISizingPath.
    ''' </summary>
    Public Function openDBConnectiondbLMISizing() As Boolean
        Try
            If dbOpenState = False Then
                strDSN = strCondbLMISizingPath
                dbCon = New OleDbConnection(strDSN)
                dbCmd = New OleDbCommand

                Try
                    dbCon.Open()
                    dbOpenState = True
                    dbCmd.Connection = dbCon
                Catch ex As Exception
                    dbOpenState = False
                    report_error("dbComp.openDBConnectiondbLMISizing", "Exception", "Exception: " & ex.ToString)
                End Try

                Return dbOpenState
            End If
        Catch ex As Exception
            report_error("dbComp.openDBConnectiondbLMISizing", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Closes the connection only when it is open, and clears dbOpenState so that an open method
    ''' can run again. It neither closes a reader nor ends a transaction. Called before any open
    ''' method, it meets a Nothing connection and reports the error. The result is never set, so it
    ''' is always False.
    ''' </summary>
    Public Function closeDBConnection() As Boolean
        Try
            If dbCon.State = ConnectionState.Open Then
                dbCon.Close()
                dbOpenState = False
            End If
        Catch ex As Exception
            report_error("dbComp.closeDBConnection", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Starts a transaction only when none is pending, and enlists the shared command in it, so
    ''' every later query on this instance runs inside it until commit or rollback.
    ''' </summary>
    Public Sub beginTransaction()
        Try
            If IsNothing(dbTrans) Then
                dbTrans = dbCon.BeginTransaction
                dbCmd.Transaction = dbTrans
            End If
        Catch ex As Exception
            report_error("dbComp.beginTransaction", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub commitTransaction()
        Try
            ' The current reader is closed before the transaction ends.
            closeDBData()
            If Not IsNothing(dbTrans) Then
                dbTrans.Commit()
                dbTrans = Nothing
            End If
        Catch ex As Exception
            report_error("dbComp.commitTransaction", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    Public Sub rollBackTransaction()
        Try
            closeDBData()
            If Not IsNothing(dbTrans) Then
                dbTrans.Rollback()
                ' Rollback also disposes the transaction, while commit only drops the reference.
                dbTrans.Dispose()
                dbTrans = Nothing
            End If
        Catch ex As Exception
            report_error("dbComp.rollBackTransaction", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' isProcedure defaults to True, so SQL text must be passed with False, as every call in
    ''' DataLookup does. Parameters already on the command are left in place.
    ''' </summary>
    Public Sub setQuery(ByVal procName As String, Optional ByVal isProcedure As Boolean = True)
        Try
            dbCmd.CommandText = procName
            If isProcedure Then
                dbCmd.CommandType = CommandType.StoredProcedure
            Else
                dbCmd.CommandType = CommandType.Text
            End If
        Catch ex As Exception
            report_error("dbComp.setQuery", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub addParameter(ByVal oleDbParameter As String, ByVal oleDbDatatype As OleDbType, ByVal oleDbDirection As ParameterDirection, ByVal oleDbValue As String)
        Try
            ' The name gets an @ prefix, but OLE DB binds text-command parameters by position, so
            ' they must be added in the order of the ? markers. The value is always passed as a
            ' String.
            cmdParam = dbCmd.Parameters.Add("@" & oleDbParameter, oleDbDatatype)
            cmdParam.Direction = oleDbDirection
            cmdParam.Value = oleDbValue
        Catch ex As Exception
            report_error("dbComp.addParameter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Public Sub removeParameters()
        Try
            dbCmd.Parameters.Clear()
        Catch ex As Exception
            report_error("dbComp.removeParameters", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Declared without a return type, so it returns Object, and callers convert it to
    ''' OleDbDataReader. Any earlier reader is closed first. If execution fails, the error is
    ''' reported, any transaction is rolled back, and dbReader keeps its previous value. That value
    ''' is Nothing on first use, or otherwise the earlier reader, now closed.
    ''' </summary>
    Public Function executeQuery()
        closeDBData()
        Try
            dbReader = dbCmd.ExecuteReader()
        Catch ex As Exception
            report_error("dbComp.executeQuery", "Exception", "Exception: " & ex.ToString)
            Dim exception As String = ex.Message.ToString()
            rollBackTransaction()
            dbCmd.Parameters.Clear()
        End Try
        ' Parameters are cleared on success and on failure, so each query needs its parameters
        ' added again.
        DBDataopenState = True
        dbCmd.Parameters.Clear()
        executeQuery = dbReader
    End Function

    ''' <summary>
    ''' The adapter's select command is the shared command itself, so it uses the text, parameters
    ''' and connection set so far. Fill finds the connection open and leaves it open.
    ''' </summary>
    Public Function GetOleDbAdapter() As OleDbDataAdapter
        Try
            GetOleDbAdapter = New OleDbDataAdapter(dbCmd)
        Catch ex As Exception
            report_error("dbComp.GetOleDbAdapter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Closes the last reader only when one was handed out and is still open. DBDataopenState is
    ''' cleared only when a reader is actually closed.
    ''' </summary>
    Private Sub closeDBData()
        Try
            If DBDataopenState = True Then
                If dbReader IsNot NULL Then
                    If dbReader.IsClosed = False Then
                        dbReader.Close()
                        DBDataopenState = False
                    End If
                End If
            End If
        Catch ex As Exception
            report_error("dbComp.closeDBData", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ' IDisposable
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Disposes the connection and command through Dispose(True) and skips finalization; the
        ' reader and transaction are not touched.
        Try
            Dispose(True)
            GC.SuppressFinalize(Me)
        Catch ex As Exception
            report_error("dbComp.Dispose", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Needs an earlier open call, since dbCon and dbCmd are created there; otherwise the Nothing
    ''' connection raises an error, which is reported.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                dbCon.Dispose()
                dbCon = Nothing
                dbCmd.Dispose()
                dbCmd = Nothing
            End If
        Catch ex As Exception
            report_error("dbComp.Dispose 2", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
