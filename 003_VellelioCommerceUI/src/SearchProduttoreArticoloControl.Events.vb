Imports System.ComponentModel

' Event types of SearchProduttoreArticoloControl (declared in SearchProduttoreArticoloControl.vb
' and .Designer.vb). sender is the control.

''' <summary>Before a producer is looked up: Cancel skips the lookup and keeps the text.</summary>
Public Delegate Sub AdBeforeValidatingProducerEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)
''' <summary>Before an article is looked up: Cancel skips the lookup and keeps the text.</summary>
Public Delegate Sub AdBeforeValidatingArticleEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)
''' <summary>Before a barcode is looked up: Cancel skips the lookup and keeps the text.</summary>
Public Delegate Sub AdBeforeValidatingBarCodeEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)
''' <summary>Before a size of the ruler is taken: Cancel puts the previous size back.</summary>
Public Delegate Sub AdBeforeValidatingRighelloTGCEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)

''' <summary>A producer was found (row of the producer table): Cancel refuses it.</summary>
Public Delegate Sub AdValidatingProducerEventHandler(ByVal sender As Object, ByVal rowProduttore As DataRow, ByVal e As CancelEventArgs)
''' <summary>An article was found (row of the article table): Cancel refuses it.</summary>
Public Delegate Sub AdValidatingArticleEventHandler(ByVal sender As Object, ByVal rowArticolo As DataRow, ByVal e As CancelEventArgs)
''' <summary>The article found has been accepted and written in the control.</summary>
Public Delegate Sub AdValidatingArticleCommittingEventHandler(ByVal sender As Object, ByVal rowArticolo As DataRow)
''' <summary>A barcode was found: Cancel refuses it.</summary>
Public Delegate Sub AdValidatingBarCodeEventHandler(ByVal sender As Object, ByVal rowBarCode As SearchProduttoreArticoloDataset.ArticoliBarCodeRow, ByVal e As CancelEventArgs)
''' <summary>A size of the article's ruler was chosen (its Progressivo, 0 = none).</summary>
Public Delegate Sub AdValidatingRighelloTGCEventHandler(ByVal sender As Object, ByVal progressivoRighelloTGC As Integer)

Public Delegate Sub AdEnterOnArticleEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub AdEnterOnBarCodeEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub AdEnterOnProducerEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub AdEnterOnRighelloTaglieEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub AdTextChangedArticleEventHandler(ByVal sender As Object, ByVal e As EventArgs)
Public Delegate Sub AdTextChangedBarCodeEventHandler(ByVal sender As Object, ByVal e As EventArgs)

''' <summary>A dialog of the control is about to open (sender: the button or field): Cancel keeps it closed.</summary>
Public Delegate Sub AdInternalDialogBeforeOpenEventHandler(ByVal sender As Object, ByVal e As CancelEventArgs)
''' <summary>A dialog of the control has been closed.</summary>
Public Delegate Sub AdInternalDialogAfterCloseEventHandler(ByVal sender As Object, ByVal e As EventArgs)
''' <summary>An article was chosen in a dialog: the host moves the focus on past the control.</summary>
Public Delegate Sub AdSetNextFocusEventHandler(ByVal sender As Object, ByVal e As EventArgs)
''' <summary>The focus left the control.</summary>
Public Delegate Sub AdLeaveControlEventHandler(ByVal sender As Object, ByVal e As EventArgs)
