' Declares part of a Windows Forms form: a set of labels and two text boxes held as protected
' fields, so derived forms can reach them. Because they are declared WithEvents, methods with
' Handles clauses on these fields receive their events, and assigning a different control to a
' field moves those handlers to it.
Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form


    Protected WithEvents Label114 As System.Windows.Forms.Label
    Protected WithEvents Label115 As System.Windows.Forms.Label
    Protected WithEvents Label116 As System.Windows.Forms.Label
    Protected WithEvents Label118 As System.Windows.Forms.Label
    Protected WithEvents Label119 As System.Windows.Forms.Label
    Protected WithEvents Label120 As System.Windows.Forms.Label
    Protected WithEvents Label121 As System.Windows.Forms.Label
    Protected WithEvents Label122 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the labels, this text box can be edited by the user, so any value read from its Text
    ''' arrives as a string.
    ''' </summary>
    Protected WithEvents srasch_po As System.Windows.Forms.TextBox
    Protected WithEvents Label123 As System.Windows.Forms.Label
    Protected WithEvents Label124 As System.Windows.Forms.Label
    Protected WithEvents Label125 As System.Windows.Forms.Label
    Protected WithEvents Label126 As System.Windows.Forms.Label
    Protected WithEvents Label127 As System.Windows.Forms.Label
    Protected WithEvents Label128 As System.Windows.Forms.Label
    ''' <summary>
    ''' The second editable text box in this part, alongside srasch_po.
    ''' </summary>
    Protected WithEvents s_po As System.Windows.Forms.TextBox
    Protected WithEvents Label133 As System.Windows.Forms.Label
    Protected WithEvents Label134 As System.Windows.Forms.Label
    Protected WithEvents Label135 As System.Windows.Forms.Label

End Class
