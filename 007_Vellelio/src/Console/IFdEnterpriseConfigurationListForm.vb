' Declares a Friend interface with one read-write String property, FdEnterprisePath.
Imports Vellelio.Data
Imports Vellelio.Console
Imports Vellelio.Util

Namespace Console

#Region " Interfaces "

    Friend Interface IFdEnterpriseConfigurationListForm
        Property FdEnterprisePath() As String
    End Interface
#End Region

End Namespace
