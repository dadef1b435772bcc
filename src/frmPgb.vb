' Declares the frmPgb class, which adds no members or behaviour here.
Imports System.Windows.Forms

Public Class frmPgb
End Class
