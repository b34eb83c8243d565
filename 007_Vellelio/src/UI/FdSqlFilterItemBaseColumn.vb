Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Base for items that build their condition on the column named by FdColumnName.
    ''' </summary>
    Public MustInherit Class FdSqlFilterItemBaseColumn
        Inherits FdSqlFilterItemBase


        Private _FdColumnName As String
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("Nome colonna su cui implementare la condizione.")> _
        <DefaultValue("")> _
        Public Property FdColumnName() As String
            Get
                Return _FdColumnName
            End Get
            Set(ByVal Value As String)
                ' Nothing is stored as String.Empty. The field has no initializer, so the getter
                ' returns Nothing until the setter first runs.
                _FdColumnName = If(Value, String.Empty)
            End Set
        End Property

    End Class
End Namespace
