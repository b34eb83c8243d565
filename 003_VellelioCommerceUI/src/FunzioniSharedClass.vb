' Joins a new RTF text onto an accumulated one. It cuts the accumulated text at its last closing
' brace and the new text before its second opening brace, so the result is a single document.
Imports Vellelio.Commerce.UI.Info
Imports Vellelio.Data
Imports System.Windows.Forms
Imports Vellelio.Utilities.Support
Imports Vellelio.Configuration.Common
Imports VellelioCommerce.DB

Public Class FunzioniSharedClass

    Public Shared Function RichTextConcatena(ByVal testoInput As String, ByVal testoOutput As String) As String
        ' For the first piece the input is returned without its leading "###RichText###" marker,
        ' which is assumed to be present.
        If testoOutput = "" Then
            Return testoInput.Substring("###RichText###".Length)
        End If

        Dim rtOutput As String = ""
        ' If the accumulated text has no "}", rtOutput stays "" and the earlier text is dropped
        ' from the result.
        Dim rtValOutput As Integer = testoOutput.LastIndexOf("}")

        If Not (rtValOutput = -1) Then
            rtOutput = testoOutput.Substring(0, rtValOutput)
        End If

        Dim rtInput As String = testoInput
        Dim rtValInput As Integer = rtInput.IndexOf("{")

        If Not (rtValInput = -1) Then
            rtInput = rtInput.Substring(rtValInput + 1)
        End If


        ' For input "{\rtf1 {B}}" the first cut leaves "\rtf1 {B}}" and this one "{B}}". With
        ' output "{\rtf1 A}" the result is "{\rtf1 A", CrLf, "{B}}".
        rtValInput = rtInput.IndexOf("{")

        If Not (rtValInput = -1) Then
            rtInput = rtInput.Substring(rtValInput)
        End If

        Return rtOutput & Shortcut.CrLf & rtInput
    End Function

End Class
