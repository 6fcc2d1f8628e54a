<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMainSingle
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents btnJmpAxel As System.Windows.Forms.Button
    Friend WithEvents btnJmpAxel1 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlJpA As System.Windows.Forms.Panel
    Friend WithEvents btnJmpAxel4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpAxel3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpAxel2 As System.Windows.Forms.Button
    Friend WithEvents pnlJpS As System.Windows.Forms.Panel
    Friend WithEvents btnJmpSal4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpSal3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpSal2 As System.Windows.Forms.Button
    Friend WithEvents btnJmpSal1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpSal As System.Windows.Forms.Button
    Friend WithEvents pnlJpLz As System.Windows.Forms.Panel
    Friend WithEvents btnJmpLutz4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLutz3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLutz2 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLutz1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLutz As System.Windows.Forms.Button
    Friend WithEvents pnlJpF As System.Windows.Forms.Panel
    Friend WithEvents btnJmpFlip4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpFlip3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpFlip2 As System.Windows.Forms.Button
    Friend WithEvents btnJmpFlip1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpFlip As System.Windows.Forms.Button
    Friend WithEvents pnlJpLo As System.Windows.Forms.Panel
    Friend WithEvents btnJmpLoop4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLoop3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLoop2 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLoop1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpLoop As System.Windows.Forms.Button
    Friend WithEvents pnlJpT As System.Windows.Forms.Panel
    Friend WithEvents btnJmpToe4 As System.Windows.Forms.Button
    Friend WithEvents btnJmpToe3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpToe2 As System.Windows.Forms.Button
    Friend WithEvents btnJmpToe1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpToe As System.Windows.Forms.Button
    Friend WithEvents btnJmpWaltz As System.Windows.Forms.Button
    Friend WithEvents btnJmpRep As System.Windows.Forms.Button
    Friend WithEvents btnJmpSeq As System.Windows.Forms.Button
    Friend WithEvents btnJmpCombo As System.Windows.Forms.Button
    Friend WithEvents pnlSpCo As System.Windows.Forms.Panel
    Friend WithEvents btnSpnCombo As System.Windows.Forms.Button
    Friend WithEvents pnlStCh As System.Windows.Forms.Panel
    Friend WithEvents btnChrSeq As System.Windows.Forms.Button
    Friend WithEvents pnlSpS As System.Windows.Forms.Panel
    Friend WithEvents btnSpnSitB As System.Windows.Forms.Button
    Friend WithEvents btnSpnSit4 As System.Windows.Forms.Button
    Friend WithEvents btnSpnSit3 As System.Windows.Forms.Button
    Friend WithEvents btnSpnSit2 As System.Windows.Forms.Button
    Friend WithEvents btnSpnSit1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnSitC As System.Windows.Forms.Button
    Friend WithEvents btnSpnSitF As System.Windows.Forms.Button
    Friend WithEvents btnSpnSit As System.Windows.Forms.Button
    Friend WithEvents pnlSpC As System.Windows.Forms.Panel
    Friend WithEvents btnSpnCamelB As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamel4 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamel3 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamel2 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamel1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamelC As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamelF As System.Windows.Forms.Button
    Friend WithEvents btnSpnCamel As System.Windows.Forms.Button
    Friend WithEvents pnlSpU As System.Windows.Forms.Panel
    Friend WithEvents btnSpnUprightB As System.Windows.Forms.Button
    Friend WithEvents btnSpnUpright4 As System.Windows.Forms.Button
    Friend WithEvents btnSpnUpright3 As System.Windows.Forms.Button
    Friend WithEvents btnSpnUpright2 As System.Windows.Forms.Button
    Friend WithEvents btnSpnUpright1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnUprightC As System.Windows.Forms.Button
    Friend WithEvents btnSpnUprightF As System.Windows.Forms.Button
    Friend WithEvents btnSpnUpright As System.Windows.Forms.Button
    Friend WithEvents pnlSpL As System.Windows.Forms.Panel
    Friend WithEvents btnSpnLaybackB As System.Windows.Forms.Button
    Friend WithEvents btnSpnLayback4 As System.Windows.Forms.Button
    Friend WithEvents btnSpnLayback3 As System.Windows.Forms.Button
    Friend WithEvents btnSpnLayback2 As System.Windows.Forms.Button
    Friend WithEvents btnSpnLayback1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnLaybackC As System.Windows.Forms.Button
    Friend WithEvents btnSpnLaybackF As System.Windows.Forms.Button
    Friend WithEvents btnSpnLayback As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo2P As System.Windows.Forms.Button
    Friend WithEvents btnSpnComboB As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo4 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo2 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnComboC As System.Windows.Forms.Button
    Friend WithEvents btnSpnComboF As System.Windows.Forms.Button
    Friend WithEvents pnlStSq As System.Windows.Forms.Panel
    Friend WithEvents btnStpSeqB As System.Windows.Forms.Button
    Friend WithEvents btnStpSeq4 As System.Windows.Forms.Button
    Friend WithEvents btnStpSeq3 As System.Windows.Forms.Button
    Friend WithEvents btnStpSeq2 As System.Windows.Forms.Button
    Friend WithEvents btnStpSeq1 As System.Windows.Forms.Button
    Friend WithEvents btnStpSeq As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo3P As System.Windows.Forms.Button
    Friend WithEvents btnChrSeq1 As System.Windows.Forms.Button
    Friend WithEvents btnSpnCombo3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSpin As System.Windows.Forms.Label
    Friend WithEvents pnlJpEu As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnJmpEu1 As System.Windows.Forms.Button
    Friend WithEvents btnJmpEu As System.Windows.Forms.Button
    Friend WithEvents btnSpn As System.Windows.Forms.Button
    Friend WithEvents btnFlyingSpin As System.Windows.Forms.Button
    Public lblCriterias As System.Windows.Forms.Label()
    Private ppnlJp As System.Windows.Forms.Panel()
    Private ppnlSp As System.Windows.Forms.Panel()
    Private ppnlSt As System.Windows.Forms.Panel()
End Class
