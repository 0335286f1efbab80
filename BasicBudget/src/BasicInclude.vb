' Holds a private Jet OLE DB connection string that points at a fixed local .mdb database file.
Imports DataAccessLayer.DataAccesslayer
Public Class BasicInclude
    Private Const dbConnectionString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & _
                                                  "DATA SOURCE=C:\Projects\VB\BasicBudget\BasicBudget\DB\BB.mdb"
End Class
