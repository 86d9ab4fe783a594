' Declares part of the invform Windows Form: the designer's component container and form-level
' fields that the rest of this partial class shares.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports RareFind.DigitalDocumentCreation.PdfExport
Imports C1.Win.C1BarCode


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class invform
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region

#Region "Declarations"
    ''' <summary>
    ''' Visual Basic initializes Integer fields to zero, so this reads 0 until some code assigns it.
    ''' </summary>
    Dim lastselected As Integer
    Dim rf, repeat As Integer
    ''' <summary>
    ''' Starts as Nothing until assigned.
    ''' </summary>
    Dim keyPressed As String
#End Region

End Class
