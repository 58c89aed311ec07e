#Region "Imports"

Imports CysaNo.Common
Imports CysaNo.General
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Resources
Imports CysaNo.ConcurrencyUI
Imports Microsoft.VisualBasic.Logging

#End Region

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

End Class
