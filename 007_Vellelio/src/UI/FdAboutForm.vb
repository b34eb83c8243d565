Option Strict On
Option Explicit On

Imports System.Windows.Forms
Imports Vellelio.Env

Namespace UI

Public Class FdAboutForm

    Private Sub FdAboutForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' titolo
        Me.Text = Me.Text & FdEnv.ApplicationTitle
        ' copyright
        Me.lblCopyright.Text = FdEnv.ApplicationCopyright
        ' titolo e versione
        Me.lblTitle.Text = FdEnv.ApplicationTitle & " (" & FdEnv.ApplicationVersion.ToString & ")"

        ' caricamento descrizione applicazione
        txtDescription.Text = FdEnv.ApplicationDescription

        ' informazioni sistema
        txtDescription.Text &= vbCrLf & vbCrLf
        ' Each row is a label, a tab and then a value, so the values line up at a tab stop.
        txtDescription.Text &= "Sistema operativo:"
        txtDescription.Text &= ControlChars.Tab
        txtDescription.Text &= Environment.OSVersion.ToString
        txtDescription.Text &= vbCrLf
        txtDescription.Text &= "NET Framework:"
        txtDescription.Text &= ControlChars.Tab
        txtDescription.Text &= Environment.Version.ToString
        txtDescription.Text &= vbCrLf
        txtDescription.Text &= "MDAC:"
        ' The short MDAC label needs a second tab to reach the same column as the other values.
        txtDescription.Text &= ControlChars.Tab & ControlChars.Tab
        txtDescription.Text &= FdEnv.MDACVersion.ToString
        txtDescription.Text &= vbCrLf
        txtDescription.Text &= "Internet Explorer:"
        txtDescription.Text &= ControlChars.Tab
        txtDescription.Text &= FdEnv.IEVersion.ToString
        txtDescription.Text &= vbCrLf
        txtDescription.Text &= "Memoria occupata:"
        txtDescription.Text &= ControlChars.Tab
        ' This format adds the current culture's group separators, so 12345678 shows as 12,345,678
        ' in an English culture.
        txtDescription.Text &= Environment.WorkingSet.ToString("#,###") & " Bytes"

        If FdEnterpriseSettings.IsConfigured Then
            txtLicensedTo.Text = FdEnterpriseSettings.DataRow.Name
        Else
            lblLicensedTo.Visible = False
            ' Each hidden control's height is removed from the form, so no empty band is left
            ' where the licensee row was.
            Me.Height = Me.Height - lblLicensedTo.Height
            txtLicensedTo.Visible = False
            Me.Height = Me.Height - txtLicensedTo.Height
        End If


        lblLegalNote.Text = "Avviso: questo programma è tutelato dalle leggi sul copyright e dalle disposizioni dei trattati internazionali. La riproduzione o distribuzione non autorizzata di questo programma, o di parte di esso, sarà perseguibile civilmente e penalmente."
    End Sub

End Class

End Namespace
