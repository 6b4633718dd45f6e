''' <summary>
''' The object mdlRMS keeps (WithEvents m_oConf2DB) for writing confirmations to the database. Nothing in
''' the part calls a member of it or handles an event of it, so it holds none.
''' </summary>
Public Class clsConf2DB
End Class
