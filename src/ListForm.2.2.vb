Imports System
Imports System.Math
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports RareFind.Office
Imports C1.Win.C1Spell


Partial Public Class listForm
    Inherits System.Windows.Forms.Form

End Class
