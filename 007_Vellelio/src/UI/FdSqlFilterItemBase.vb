Imports System.ComponentModel

Namespace UI
    ''' <summary>
    ''' Abstract base of all filter items. It is hidden from the toolbox and the component tray, so
    ''' items are created through the FdSqlFilter collection editor.
    ''' </summary>
    <DesignTimeVisible(False)> _
    <PropertyTab(GetType(PropertyGridInternal.FdVellelioPropertiesTab))> _
    <ToolboxItem(False)> _
    Public MustInherit Class FdSqlFilterItemBase
        Inherits Component

        ''' <summary>
        ''' When True, FdAddSqlFilter puts " NOT " in front of this item's fragment. It defaults to
        ''' False, matching DefaultValue.
        ''' </summary>
        Private _FdNOTFilter As Boolean = False
        <Vellelio.ComponentModel.FdCategory()> _
        <Description("La condizione aggiunta dal filter item è negativa.")> _
        <DefaultValue(False)> _
        Public Property FdNOTFilter() As Boolean
            Get
                Return _FdNOTFilter
            End Get
            Set(ByVal Value As Boolean)
                _FdNOTFilter = Value
            End Set
        End Property


    End Class
End Namespace
