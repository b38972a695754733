Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents imgVol2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdMax As System.Windows.Forms.PictureBox
    Friend WithEvents cmdPlay As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDown As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUp As System.Windows.Forms.PictureBox
    Friend WithEvents imgVol1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdMute As System.Windows.Forms.PictureBox
    Friend WithEvents cmdForward As System.Windows.Forms.PictureBox
    Friend WithEvents cmdStop As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdDonate As System.Windows.Forms.Button
    Friend WithEvents rdAll As System.Windows.Forms.RadioButton
    Friend WithEvents rdSpanish As System.Windows.Forms.RadioButton
    Friend WithEvents rdTurkish As System.Windows.Forms.RadioButton
    Friend WithEvents rdSwedish As System.Windows.Forms.RadioButton
    Friend WithEvents rdPortuguese As System.Windows.Forms.RadioButton
    Friend WithEvents rdPolish As System.Windows.Forms.RadioButton
    Friend WithEvents rdGreek As System.Windows.Forms.RadioButton
    Friend WithEvents rdGerman As System.Windows.Forms.RadioButton
    Friend WithEvents rdDutch As System.Windows.Forms.RadioButton
    Friend WithEvents rdBrazilian As System.Windows.Forms.RadioButton
    Friend WithEvents cmdOpen1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdOpen2 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdReverse As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tpSearch As System.Windows.Forms.TabPage
    Friend WithEvents cmbSite As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTitle1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblMovieStatus As System.Windows.Forms.Label
    Friend WithEvents tpOpen As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFile1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
