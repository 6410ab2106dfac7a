Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Infragistics.Win

Partial Public Class frmChi2McNemar
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region


#Region " Report Controls "

#End Region


End Class
