Imports System.ComponentModel
Imports Vellelio.Data

Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che utilizzano un DataSet.
    ''' </summary>
    Public Interface IFdDataSet

#Region " Properties "

        ''' <summary>
        ''' Hidden from the Properties window, so the property is set only in code.
        ''' </summary>
        <Browsable(False)> _
        Property FdDataSet() As System.Data.DataSet

#End Region

    End Interface

#End Region

End Namespace
