Imports System.Data.SQLite
Imports System.IO

''' <summary>
''' The connection, command, reader and adapter that every screen shares, on data_storage.sqlite3
''' in the working folder (the file Main's backup and restore copy).
''' </summary>
Module mConnection
    Public conn As SQLiteConnection
    Public cmd As SQLiteCommand
    Public dr As SQLiteDataReader
    Public da As SQLiteDataAdapter

    ''' <summary>
    ''' Opens conn unless it is open already, creating the database from schema.sql beside the
    ''' program when the file does not exist yet.
    ''' </summary>
    Public Sub Connect()
        ' With pooling, Close resets the statements of readers that a screen left open, so their
        ' read lock does not make later writes find the database locked.
        If conn Is Nothing Then conn = New SQLiteConnection("Data Source=data_storage.sqlite3; Version=3; Pooling=True;")
        If conn.State = ConnectionState.Open Then Exit Sub
        Dim baru As Boolean = Not File.Exists("data_storage.sqlite3")
        conn.Open()
        ' Lines and the rows of an order go with their parent (ON DELETE CASCADE in schema.sql).
        ' System.Data.SQLite 2.0.4 sends "Foreign Keys=True" from a connection string to SQLite
        ' only when it is False, so the pragma is set here.
        Using kunci As New SQLiteCommand("PRAGMA foreign_keys = ON", conn)
            kunci.ExecuteNonQuery()
        End Using
        If baru Then
            Using buat As New SQLiteCommand(File.ReadAllText(Path.Combine(My.Application.Info.DirectoryPath, "schema.sql")), conn)
                buat.ExecuteNonQuery()
            End Using
        End If
    End Sub
End Module
