''' <summary>
''' Enumerations of sync status, sync action, import result, schema and table category codes used
''' across the migration; each member carries an explicit integer value.
''' </summary>
Public Enum SyncStatus
	StandBy = 0
	Ignore = 1
	Delete = 2
	Export = 3
	Import = 4
	Save = 5
	_Error = 6
	Complete = 7
End Enum

Public Enum SyncAction
	Ignore = 0
	Import = 1
End Enum

Namespace dbConvertor.Models
Public Enum ImportStatus As Short
	Ingnored = 0
	Existed = 1
	Imported = 2
	[Error] = 3
End Enum
End Namespace

Public Enum dbSchema As Short
	Unknown = 0
	Bussiness = 1
	Batman = 2
End Enum

Public Enum TableCategory
	Delete = -1
	Unknown = 0
	Basics = 1
	Contacts = 2
	Transactions = 3
End Enum
