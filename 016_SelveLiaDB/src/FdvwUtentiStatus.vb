' Wraps a vwUtentiStatus data table in a typed view, so callers get the table, its seven columns
' and the current row as the dataset's generated types instead of the base view's general ones.
' Each constructor passes its arguments straight to FdView, which holds the table. The typed Table
' property casts back what the base stores, and each column property and string getter reads
' through it. A second class returns the view's table and column names as fixed strings, usable
' without any instance.
Option Explicit On
Option Strict On

Imports System
Imports System.Data
Imports Vellelio
Imports Vellelio.Data

''' <summary>
'''  View class for vwUtentiStatus
''' </summary>
Public Class FdvwUtentiStatus
	Inherits FdView
	#Region " Costruttori "

	''' <summary>
	''' Costruttore base
	''' </summary>
	Public Sub New()
		' Leaves the table unset, but the column properties and string getters all dereference
		' Table, so one must be assigned through the Table setter before they are used.
		MyBase.New()
	End Sub

	''' <summary>
	''' Costruttore con caricamento tabella
	''' </summary>
	''' <param name="Table">Tabella da caricare nella view</param>
	Public Sub New (Table As FdDataset.vwUtentiStatusDataTable)
		MyBase.New( Table )
	End Sub

	''' <summary>
	''' Costruttore con caricamento tabella
	''' </summary>
	''' <param name="dataBase">Base dati</param>
	''' <param name="Table">Tabella da caricare nella view</param>
	Public Sub New (dataBase As FdDatabase, Table As FdDataset.vwUtentiStatusDataTable)
		' Works like the table-only constructor, but also passes the database on to the base view.
		MyBase.New(dataBase, Table)
	End Sub

	#End Region

	#Region " Proprieta' "

	''' <summary>
	''' Tabella
	''' </summary>
	Public Overloads Overridable Property Table As FdDataset.vwUtentiStatusDataTable
		Get 
			' CType throws InvalidCastException if the base holds a table of another type, and
			' yields Nothing when no table is set.
			Return CType(MyBase.Table, FdDataset.vwUtentiStatusDataTable)
		End Get
		Set 
			' Because the property is typed, only a vwUtentiStatusDataTable can be stored through
			' this overload.
			MyBase.Table = Value
		End Set
	End Property

	''' <summary>
	''' Colonna Status
	''' </summary>
	Public ReadOnly Property StatusColumn As DataColumn
		Get
			Return Table.StatusColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna Sequenza
	''' </summary>
	Public ReadOnly Property SequenzaColumn As DataColumn
		Get
			Return Table.SequenzaColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna Descrizione
	''' </summary>
	Public ReadOnly Property DescrizioneColumn As DataColumn
		Get
			Return Table.DescrizioneColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna UtenteCreazione
	''' </summary>
	Public ReadOnly Property UtenteCreazioneColumn As DataColumn
		Get
			Return Table.UtenteCreazioneColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna DataCreazione
	''' </summary>
	Public ReadOnly Property DataCreazioneColumn As DataColumn
		Get
			Return Table.DataCreazioneColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna UtenteModifica
	''' </summary>
	Public ReadOnly Property UtenteModificaColumn As DataColumn
		Get
			Return Table.UtenteModificaColumn
		End Get
	End Property 

	''' <summary>
	''' Colonna DataModifica
	''' </summary>
	Public ReadOnly Property DataModificaColumn As DataColumn
		Get
			Return Table.DataModificaColumn
		End Get
	End Property 

	''' <summary>
	''' Riga corrente
	''' </summary>
	Public Overloads ReadOnly Property Row As FdDataset.vwUtentiStatusRow
		Get
			' Applies the same narrowing cast as Table, here to the base view's current row.
			Return CType(MyBase.Row, FdDataset.vwUtentiStatusRow)
		End Get
	End Property

	#End Region

	#Region " Metodi "

	Public Function GetStatusInString() As String
		' Passes the column object, not its name, to the inherited GetInString, which produces the
		' text.
		Return GetInString(Table.StatusColumn)
	End Function 

	Public Function GetSequenzaInString() As String
		Return GetInString(Table.SequenzaColumn)
	End Function 

	Public Function GetDescrizioneInString() As String
		Return GetInString(Table.DescrizioneColumn)
	End Function 

	Public Function GetUtenteCreazioneInString() As String
		Return GetInString(Table.UtenteCreazioneColumn)
	End Function 

	Public Function GetDataCreazioneInString() As String
		Return GetInString(Table.DataCreazioneColumn)
	End Function 

	Public Function GetUtenteModificaInString() As String
		Return GetInString(Table.UtenteModificaColumn)
	End Function 

	Public Function GetDataModificaInString() As String
		Return GetInString(Table.DataModificaColumn)
	End Function 

	#End Region

End Class

''' <summary>
'''  Schema class for vwUtentiStatus
''' </summary>
Public Class FdvwUtentiStatusSchema
	Public Shared Function GetTableName() As String
		' These are plain literals with no lookup, so renaming a column in the dataset does not
		' change these values.
		Return "vwUtentiStatus"
	End Function 

	Public Shared Function GetStatusColumnName() As String
		Return "Status"
	End Function 

	Public Shared Function GetSequenzaColumnName() As String
		Return "Sequenza"
	End Function 

	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
	End Function 

	Public Shared Function GetUtenteCreazioneColumnName() As String
		Return "UtenteCreazione"
	End Function 

	Public Shared Function GetDataCreazioneColumnName() As String
		Return "DataCreazione"
	End Function 

	Public Shared Function GetUtenteModificaColumnName() As String
		Return "UtenteModifica"
	End Function 

	Public Shared Function GetDataModificaColumnName() As String
		Return "DataModifica"
	End Function 

End Class
