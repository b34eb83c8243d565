Imports System.ComponentModel
Imports Vellelio.Data

Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che utilizzano un <see cref="FdDatabase"/>.
    ''' </summary>
    Public Interface IFdDataBase

#Region " Properties "

        ''' <summary>
        ''' Hidden from the Properties window, so the database is assigned only in code.
        ''' </summary>
        <Browsable(False)> _
        Property FdDataBase() As Vellelio.Data.FdDatabase

#End Region

    End Interface

#End Region

End Namespace
