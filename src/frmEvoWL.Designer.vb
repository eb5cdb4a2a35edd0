<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvoWL
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents Tab1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonWriteID4 As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteID3 As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteID2 As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteID1 As System.Windows.Forms.Button
    Friend WithEvents ButtonReadID4 As System.Windows.Forms.Button
    Friend WithEvents ButtonReadID3 As System.Windows.Forms.Button
    Friend WithEvents ButtonReadID2 As System.Windows.Forms.Button
    Friend WithEvents ButtonReadID1 As System.Windows.Forms.Button
    Friend WithEvents LabelID4 As System.Windows.Forms.Label
    Friend WithEvents LabelID3 As System.Windows.Forms.Label
    Friend WithEvents LabelID2 As System.Windows.Forms.Label
    Friend WithEvents LabelID1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Labelfw As System.Windows.Forms.Label
    Friend WithEvents Labelhw As System.Windows.Forms.Label
    Friend WithEvents Labelfw_RF As System.Windows.Forms.Label
    Friend WithEvents Labelhw_RF As System.Windows.Forms.Label
    Friend WithEvents Labelsn As System.Windows.Forms.Label
    Friend WithEvents LabelLotto As System.Windows.Forms.Label
    Friend WithEvents ButtonReadfw As System.Windows.Forms.Button
    Friend WithEvents ButtonReadlotto As System.Windows.Forms.Button
    Friend WithEvents ButtonReadhw As System.Windows.Forms.Button
    Friend WithEvents ButtonReadhwrf As System.Windows.Forms.Button
    Friend WithEvents ButtonReadsn As System.Windows.Forms.Button
    Friend WithEvents ButtonReadfwrf As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelBR As System.Windows.Forms.Label
    Friend WithEvents LabelTdelay As System.Windows.Forms.Label
    Friend WithEvents LabelStopBit As System.Windows.Forms.Label
    Friend WithEvents LabelParita As System.Windows.Forms.Label
    Friend WithEvents LabelIndRic As System.Windows.Forms.Label
    Friend WithEvents ButtonWriteTdelay As System.Windows.Forms.Button
    Friend WithEvents ButtonReadIndRic As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteSB As System.Windows.Forms.Button
    Friend WithEvents ButtonReadBR As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteParita As System.Windows.Forms.Button
    Friend WithEvents ButtonReadTdelay As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteBR As System.Windows.Forms.Button
    Friend WithEvents ButtonReadParita As System.Windows.Forms.Button
    Friend WithEvents ButtonWriteIndRic As System.Windows.Forms.Button
    Friend WithEvents ButtonReadSB As System.Windows.Forms.Button
    Friend WithEvents ButtonWrite As System.Windows.Forms.Button
    Friend WithEvents LabelIDTrasm As System.Windows.Forms.Label
    Friend WithEvents ButtonRead As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckLog As System.Windows.Forms.CheckBox
    Friend WithEvents LabelmV As System.Windows.Forms.Label
    Friend WithEvents LabelMexrumore As System.Windows.Forms.Label
    Friend WithEvents BoxFunzioni As System.Windows.Forms.GroupBox
    Friend WithEvents BoxStrumenti As System.Windows.Forms.GroupBox
    Friend WithEvents btnOnline As System.Windows.Forms.PictureBox
    Friend WithEvents btnAggusb As System.Windows.Forms.PictureBox
    Friend WithEvents BoxOpzioni As System.Windows.Forms.GroupBox
    Friend WithEvents lbllingua As System.Windows.Forms.Label
    Friend WithEvents lblunit As System.Windows.Forms.Label
    Friend WithEvents cmbLingua As System.Windows.Forms.ComboBox
    Friend WithEvents cmbunit As System.Windows.Forms.ComboBox
    Friend WithEvents BoxTrasmettitore As System.Windows.Forms.GroupBox
    Friend WithEvents lblscrivi As System.Windows.Forms.Label
    Friend WithEvents btnLeggi As System.Windows.Forms.PictureBox
    Friend WithEvents lblLeggi As System.Windows.Forms.Label
    Friend WithEvents bntScrivi As System.Windows.Forms.PictureBox
End Class
