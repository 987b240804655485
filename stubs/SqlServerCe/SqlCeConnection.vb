' Replacement for SQL Server Compact (System.Data.SqlServerCe) over Mono.Data.Sqlite: an .sdf file is an SQLite database.
Namespace System.Data.SqlServerCe
End Namespace
