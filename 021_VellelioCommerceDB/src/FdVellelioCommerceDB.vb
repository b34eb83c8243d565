''' <summary>
''' The module of the commerce data layer that 003 imports (IndagineInformazioniManager.vb,
''' Info/SoggettiInformazioniManager.vb: Imports VellelioCommerce.DB.FdVellelioCommerceDB). Those
''' files call no member of it, so it holds none.
''' </summary>
Public Module FdVellelioCommerceDB
End Module
