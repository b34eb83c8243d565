Option Strict Off
Option Explicit On

Partial Public Class FdDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SpoolMailRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave3' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave4' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave5' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave6' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave7' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoChiave8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoChiave8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoChiave8' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoChiave8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave1' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave2' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave3' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave4' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave5() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave5' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave6() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave6' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave7() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave7' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoChiave8() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoChiave8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoChiave8' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoChiave8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoStringa() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoStringaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoStringa' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoStringaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoDecimale() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoDecimaleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoDecimale' nella tabella 'SpoolMail' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoDecimaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoIntero() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoInteroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoIntero' nella tabella 'SpoolMail' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoInteroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoData() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoDataColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoData' nella tabella 'SpoolMail' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoBooleano() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoBooleanoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoBooleano' nella tabella 'SpoolMail' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoBooleanoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoNote' nella tabella 'SpoolMail' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoStringa() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoStringaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoStringa' nella tabella 'SpoolMail' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoStringaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoDecimale() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoDecimaleColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoDecimale' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoDecimaleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoIntero() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoInteroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoIntero' nella tabella 'SpoolMail' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoInteroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoData() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoDataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoData' nella tabella 'SpoolMail' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoBooleano() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoBooleanoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoBooleano' nella tabella 'SpoolMail' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoBooleanoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoNote() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoNote' nella tabella 'SpoolMail' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaAvvenutaDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoRispostaAvvenutaDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaAvvenutaDataOra' nella tabella 'Spo"& _ 
                            "olMail' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoRispostaAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaElaborataDataOra() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoRispostaElaborataDataOraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaElaborataDataOra' nella tabella 'Sp"& _ 
                            "oolMail' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoRispostaElaborataDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaNomeCampoRispostaUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaNomeCampoRispostaUtenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaNomeCampoRispostaUtente' nella tabella 'SpoolMail' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaNomeCampoRispostaUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoRispostaAvvenutaDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoRispostaAvvenutaDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoRispostaAvvenutaDataOra' nella tabella '"& _ 
                            "SpoolMail' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoRispostaAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoRispostaElaborataDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoRispostaElaborataDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoRispostaElaborataDataOra' nella tabella '"& _ 
                            "SpoolMail' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoRispostaElaborataDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaValoreCampoRispostaUtente() As String
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaValoreCampoRispostaUtenteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaValoreCampoRispostaUtente' nella tabella 'SpoolMail'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaValoreCampoRispostaUtenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaAvvenutaDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaAvvenutaDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaAvvenutaDataOra' nella tabella 'SpoolMail' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaAvvenutaDataOraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RispostaElaborataDataOra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSpoolMail.RispostaElaborataDataOraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RispostaElaborataDataOra' nella tabella 'SpoolMail' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableSpoolMail.RispostaElaborataDataOraColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
