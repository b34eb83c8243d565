Imports Vellelio.Data
Imports Vellelio.UI
Imports VellelioCommerce.DB
Imports VellelioCommerce.DB.FdVellelioCommerceDB

''' <summary>
''' Classe contenente metodi Shared che permettono di istanziare la gestione delle Indagini Informazioni
''' </summary>
Public Class IndagineInformazioniManager

#Region " Membri "

    Public Enum TipoGestione
        Articoli
        Clienti
        Fornitori
    End Enum

#End Region

#Region "Gestione Indagini Informazioni"

    Public Shared Sub Lancio(ByVal database As FdDatabase, ByVal parentForm As Form)

        Dim form As IndagineInformazioniSearchWithGroupForm = New IndagineInformazioniSearchWithGroupForm
        form.WindowState = FormWindowState.Maximized

        form.AdDatabase = database

        ' Validation on focus change is turned off, the same as in the AdDBVellelioCommerce
        ' overload.
        form.CausesValidation = False

        form.ShowDialog(parentForm)
        ' ShowDialog does not dispose a modal form when it closes, so the form is disposed here.
        If Not form.IsDisposed Then
            form.Dispose()
            form = Nothing
        End If
    End Sub

    Public Shared Sub Lancio(ByVal DB As AdDBVellelioCommerce, ByVal parentForm As Form)
        Dim form As IndagineInformazioniSearchWithGroupForm = New IndagineInformazioniSearchWithGroupForm
        form.WindowState = FormWindowState.Maximized

        form.AdDBCommerce = DB
        'utilizziamo la validazione ma nei save facciamo il controllo dei campi richiesti

        form.CausesValidation = False

        form.ShowDialog(parentForm)
        If Not form.IsDisposed Then
            form.Dispose()
            form = Nothing
        End If
    End Sub
    ''' <summary>
    ''' The typed FdDatabase variable makes the call pick the FdDatabase overload. A bare Nothing
    ''' would be ambiguous between the two overloads. The form receives Nothing as AdDatabase.
    ''' </summary>
    Public Shared Sub Lancio(ByVal parentForm As Form)
        Dim database As FdDatabase = Nothing

        Lancio(database, parentForm)
    End Sub




#End Region

End Class
