' Stand-in for SQL-DMO (see README.md, "Stand-ins"): the option and type enumerations the parts pass.
' The numbers are this stand-in's own: flags where the callers combine them.

<Flags>
Public Enum SQLDMO_SCRIPT_TYPE
    SQLDMOScript_Default = 1
    SQLDMOScript_Drops = 2
    SQLDMOScript_PrimaryObject = 4
    SQLDMOScript_Indexes = 8
    SQLDMOScript_Triggers = 16
    SQLDMOScript_DRI_PrimaryKey = 32
    SQLDMOScript_DRI_UniqueKeys = 64
    SQLDMOScript_DRI_Checks = 128
    SQLDMOScript_DRI_Defaults = 256
    SQLDMOScript_DRI_ForeignKeys = 512
    SQLDMOScript_DRI_All = 32 Or 64 Or 128 Or 256 Or 512
    SQLDMOScript_IncludeIfNotExists = 1024
End Enum

<Flags>
Public Enum SQLDMO_INDEX_TYPE
    SQLDMOIndex_Default = 0
    SQLDMOIndex_Clustered = 1
    SQLDMOIndex_Unique = 2
    SQLDMOIndex_DRIIndex = 4
    SQLDMOIndex_DRIPrimaryKey = 8
    SQLDMOIndex_DRIUniqueKey = 16
    SQLDMOIndex_IgnoreDupKey = 32
    SQLDMOIndex_PadIndex = 64
    SQLDMOIndex_Hypothetical = 128
    SQLDMOIndex_NoRecompute = 256
    SQLDMOIndex_DropExist = 512
    SQLDMOIndex_SortedData = 1024
    SQLDMOIndex_SortedDataReorg = 2048
End Enum

Public Enum SQLDMO_KEY_TYPE
    SQLDMOKey_Primary = 1
    SQLDMOKey_Unique = 2
    SQLDMOKey_Foreign = 3
End Enum

<Flags>
Public Enum SQLDMO_DEPENDENCY_TYPE
    SQLDMODep_Parents = 1
    SQLDMODep_Children = 2
    SQLDMODep_FirstLevelOnly = 4
End Enum

''' <summary>
''' Only the default member is defined, so an execution option of the library's enumeration other
''' than the default has no name here.
''' </summary>
Public Enum SQLDMO_EXEC_TYPE
    SQLDMOExec_Default = 0
End Enum

Public Enum SQLDMO_GROWTH_TYPE
    SQLDMOGrowth_MB = 0
    SQLDMOGrowth_Percent = 1
End Enum

Public Enum SQLDMO_LOGIN_TYPE
    SQLDMOLogin_Standard = 0
End Enum

Public Enum SQLDMO_RESTORE_TYPE
    SQLDMORestore_Database = 0
End Enum
