' Loads Data.xml from the application folder into one shared DataSet and answers queries on its
' tables. Read must run before the other methods, since the DataSet is unset until then. Filters
' use DataView RowFilter expression syntax, and CleanFilterValue turns user text into a quoted
' literal for them.
Imports System.IO : Imports System.Data
Public Class Data

#Region " Read the Data "
    Shared DataSet As DataSet
    Public Shared Sub Read()

        'Read the XML...
        Dim DataStream As New System.IO.FileStream(Application.StartupPath & "\Data.xml", FileMode.Open, FileAccess.Read)
        DataSet = New DataSet
        Try
            ' An open failure happens before Try and propagates directly; a read failure is
            ' rethrown after Finally closes the stream.
            DataSet.ReadXml(DataStream)
        Catch ex As Exception
            Throw ex
        Finally
            DataStream.Close()
        End Try

    End Sub

    Public Shared Function GetRecords(ByVal Filter As String) As DataTable
        ' ToTable copies the filtered rows into a new table, so changes to the result do not reach
        ' the DataSet.
        Dim view As New DataView(DataSet.Tables("Records")) : view.RowFilter = Filter : Return view.ToTable
    End Function

    Public Shared Function GetNotes(ByVal Filter As String) As DataTable
        Dim view As New DataView(DataSet.Tables("Shakespeare")) : view.RowFilter = Filter : Return view.ToTable
    End Function

    Public Shared Function CountNotes() As Integer
        Return DataSet.Tables("Shakespeare").Rows.Count
    End Function

    Public Shared Function CleanFilterValue(ByVal value As String) As String
        ' Example: " O'Neil* " becomes 'O''Neil%', with * turned into the LIKE wildcard and quotes
        ' doubled.
        value = value.Replace("*", "%")
        value = value.Replace("'", "''")
        Return "'" & value.Trim & "'"
    End Function

#End Region

End Class
