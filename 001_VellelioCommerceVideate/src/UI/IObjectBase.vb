Namespace UI

    ''' <summary>
    ''' Root of the chain IObject, IObjectInternal, IObjectBase.
    ''' </summary>
    Public Interface IObjectBase
#Region "[PUBLIC]"

#Region "[PROPERTY]"

        ReadOnly Property AdIsAmbientCreationComplete() As Boolean

#End Region

#End Region

    End Interface

End Namespace
