''' <summary>
''' Holds one shared DAO database engine object, created once and reachable project-wide through
''' this Friend field.
''' </summary>
Module UpgradeSupport
	Friend DAODBEngine_definst As DAO.DBEngine = New DAO.DBEngineClass
End Module
