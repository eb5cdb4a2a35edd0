Partial Class frmEvoWL
    Inherits System.Windows.Forms.Form

    Public WithEvents TextID4 As System.Windows.Forms.TextBox
    Public WithEvents TextID3 As System.Windows.Forms.TextBox
    Public WithEvents TextID2 As System.Windows.Forms.TextBox
    Public WithEvents TextID1 As System.Windows.Forms.TextBox
    Public WithEvents Check4Trasm As System.Windows.Forms.CheckBox
    Public WithEvents Check3Trasm As System.Windows.Forms.CheckBox
    Public WithEvents Check2Trasm As System.Windows.Forms.CheckBox
    Public WithEvents Check1Trasm As System.Windows.Forms.CheckBox
    Public WithEvents Textfw As System.Windows.Forms.TextBox
    Public WithEvents Texthw As System.Windows.Forms.TextBox
    Public WithEvents Textfwrf As System.Windows.Forms.TextBox
    Public WithEvents Texthwrf As System.Windows.Forms.TextBox
    Public WithEvents Textsn As System.Windows.Forms.TextBox
    Public WithEvents Textlotto As System.Windows.Forms.TextBox
    Public WithEvents ListaIndRicev As System.Windows.Forms.ComboBox
    Public WithEvents ListaBR As System.Windows.Forms.ComboBox
    Public WithEvents ListaParita As System.Windows.Forms.ComboBox
    Public WithEvents ListaStopbit As System.Windows.Forms.ComboBox
    Public WithEvents TextTdelay As System.Windows.Forms.TextBox
    Public WithEvents Tab2 As TabPage
    Public WithEvents LabelSleep4 As Label
    Public WithEvents LabelSleep3 As Label
    Public WithEvents LabelSleep2 As Label
End Class
