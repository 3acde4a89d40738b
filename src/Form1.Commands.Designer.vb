Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private WithEvents sqliteUpdateCommand1 As System.Data.SQLite.SQLiteCommand
    Private WithEvents InsertCommand As System.Data.SQLite.SQLiteCommand
    Public WithEvents SqLiteConnection1 As System.Data.SQLite.SQLiteConnection
End Class
