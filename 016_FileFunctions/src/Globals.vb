' Printer, page and dialog objects shared across the printing routines.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Module Globals
    Friend settings As New PageSettings
    Friend pSettings As New PrinterSettings
    Friend printdiag As New PrintDialog
End Module
