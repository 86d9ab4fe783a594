' Declares text box fields for a partial Windows Forms form class, each marked WithEvents so
' handlers with Handles clauses bind to whatever instance the field holds.
Imports System.Windows.Forms
Partial Public Class InvTopForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each field stays Nothing until a TextBox is assigned; reassigning a WithEvents field moves
    ''' Handles-bound handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents TextBox385 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox386 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox387 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox388 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox389 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox390 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox391 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox392 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox393 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox394 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox395 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox396 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox397 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox398 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox399 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox400 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Numbering jumps from 400 back to 301; without initializers, declaration order has no effect.
    ''' </summary>
    Friend WithEvents TextBox301 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox302 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox303 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox304 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox305 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox306 As System.Windows.Forms.TextBox
End Class
