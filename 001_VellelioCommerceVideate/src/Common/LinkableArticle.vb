Imports System.ComponentModel
Imports Vellelio.Commerce.Videate.ComponentModel

Namespace Common
    Partial Public Class Structs

        ''' <summary>
        ''' Identifica un prodotto.
        ''' </summary>
        <TypeConverterAttribute(GetType(LinkableArticleConverter))> Public Structure LinkableArticle

            ''' <summary>
            ''' Both fields start as Nothing in a default structure, which IsEmpty reports as empty.
            ''' </summary>
            Private _vendor As String
            Private _codeArt As String

            ''' <summary>
            ''' Codice di produzione del prodotto.
            ''' </summary>
            Public Property Vendor() As String
                Get
                    Return _vendor
                End Get
                Set(ByVal value As String)
                    _vendor = value
                End Set
            End Property

            ''' <summary>
            ''' Codice interno del prodotto.
            ''' </summary>
            Public Property CodeArt() As String
                Get
                    Return _codeArt
                End Get
                Set(ByVal value As String)
                    _codeArt = value
                End Set
            End Property

            ''' <summary>
            ''' Ricostruisce la struttura in base ai valori forniti.
            ''' </summary>
            ''' <param name="vend">Codice di produzione del prodotto.</param>
            ''' <param name="code">Codice interno del prodotto.</param>
            Public Sub New(ByVal vend As String, ByVal code As String)
                ' Codes are kept as given, unchecked; passing Nothing for both yields an empty
                ' article.
                _vendor = vend
                _codeArt = code
            End Sub

            ''' <summary>
            ''' Restituisce il valore true se la struttura è priva di riferimento 
            ''' a prodotti.
            ''' </summary>
            Public Function IsEmpty() As Boolean
                ' Is Nothing tests the reference, so an empty string counts as a code; either code
                ' alone is enough to make the article non-empty.
                If Me._codeArt Is Nothing AndAlso Me._vendor Is Nothing Then Return True
                Return False
            End Function
        End Structure
    End Class
End Namespace
