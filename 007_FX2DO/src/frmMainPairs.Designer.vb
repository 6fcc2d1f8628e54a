Partial Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.btnJmp1A = New System.Windows.Forms.Button()
        Me.btnJmpA = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pnlJpEu = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnJmp1Eu = New System.Windows.Forms.Button()
        Me.btnJmpEu = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnlThLz = New System.Windows.Forms.Panel()
        Me.btn4LzTh = New System.Windows.Forms.Button()
        Me.btn3LzTh = New System.Windows.Forms.Button()
        Me.btn2LzTh = New System.Windows.Forms.Button()
        Me.btn1LzTh = New System.Windows.Forms.Button()
        Me.btnLzTh = New System.Windows.Forms.Button()
        Me.pnlThF = New System.Windows.Forms.Panel()
        Me.btn4FTh = New System.Windows.Forms.Button()
        Me.btn3FTh = New System.Windows.Forms.Button()
        Me.btn2FTh = New System.Windows.Forms.Button()
        Me.btn1FTh = New System.Windows.Forms.Button()
        Me.btnFTh = New System.Windows.Forms.Button()
        Me.pnlThLo = New System.Windows.Forms.Panel()
        Me.btn4LoTh = New System.Windows.Forms.Button()
        Me.btn3LoTh = New System.Windows.Forms.Button()
        Me.btn2LoTh = New System.Windows.Forms.Button()
        Me.btn1LoTh = New System.Windows.Forms.Button()
        Me.btnLoTh = New System.Windows.Forms.Button()
        Me.pnlThT = New System.Windows.Forms.Panel()
        Me.btn4TTh = New System.Windows.Forms.Button()
        Me.btn3TTh = New System.Windows.Forms.Button()
        Me.btn2TTh = New System.Windows.Forms.Button()
        Me.btn1TTh = New System.Windows.Forms.Button()
        Me.btnTTh = New System.Windows.Forms.Button()
        Me.pnlThA = New System.Windows.Forms.Panel()
        Me.btn4ATh = New System.Windows.Forms.Button()
        Me.btn3ATh = New System.Windows.Forms.Button()
        Me.btn2ATh = New System.Windows.Forms.Button()
        Me.btn1ATh = New System.Windows.Forms.Button()
        Me.btnATh = New System.Windows.Forms.Button()
        Me.pnlThS = New System.Windows.Forms.Panel()
        Me.btn4STh = New System.Windows.Forms.Button()
        Me.btn3STh = New System.Windows.Forms.Button()
        Me.btn2STh = New System.Windows.Forms.Button()
        Me.btn1STh = New System.Windows.Forms.Button()
        Me.btnSTh = New System.Windows.Forms.Button()
        Me.pnlJpS = New System.Windows.Forms.Panel()
        Me.btnJmp4S = New System.Windows.Forms.Button()
        Me.btnJmp3S = New System.Windows.Forms.Button()
        Me.btnJmp2S = New System.Windows.Forms.Button()
        Me.btnJmp1S = New System.Windows.Forms.Button()
        Me.btnJmpS = New System.Windows.Forms.Button()
        Me.pnlJpLz = New System.Windows.Forms.Panel()
        Me.btnJmp4Lz = New System.Windows.Forms.Button()
        Me.btnJmp3Lz = New System.Windows.Forms.Button()
        Me.btnJmp2Lz = New System.Windows.Forms.Button()
        Me.btnJmp1Lz = New System.Windows.Forms.Button()
        Me.btnJmpLz = New System.Windows.Forms.Button()
        Me.pnlJpF = New System.Windows.Forms.Panel()
        Me.btnJmp4F = New System.Windows.Forms.Button()
        Me.btnJmp3F = New System.Windows.Forms.Button()
        Me.btnJmp2F = New System.Windows.Forms.Button()
        Me.btnJmp1F = New System.Windows.Forms.Button()
        Me.btnJmpF = New System.Windows.Forms.Button()
        Me.pnlJpLo = New System.Windows.Forms.Panel()
        Me.btnJmp4Lo = New System.Windows.Forms.Button()
        Me.btnJmp3Lo = New System.Windows.Forms.Button()
        Me.btnJmp2Lo = New System.Windows.Forms.Button()
        Me.btnJmp1Lo = New System.Windows.Forms.Button()
        Me.btnJmpLo = New System.Windows.Forms.Button()
        Me.pnlJpT = New System.Windows.Forms.Panel()
        Me.btnJmp4T = New System.Windows.Forms.Button()
        Me.btnJmp3T = New System.Windows.Forms.Button()
        Me.btnJmp2T = New System.Windows.Forms.Button()
        Me.btnJmp1T = New System.Windows.Forms.Button()
        Me.btnJmpT = New System.Windows.Forms.Button()
        Me.btnJmp1W = New System.Windows.Forms.Button()
        Me.btnJmpRep = New System.Windows.Forms.Button()
        Me.btnJmpSeq = New System.Windows.Forms.Button()
        Me.btnJmpCombo = New System.Windows.Forms.Button()
        Me.pnlJpA = New System.Windows.Forms.Panel()
        Me.btnJmp4A = New System.Windows.Forms.Button()
        Me.btnJmp3A = New System.Windows.Forms.Button()
        Me.btnJmp2A = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnlPif = New System.Windows.Forms.Panel()
        Me.btnPiF1 = New System.Windows.Forms.Button()
        Me.btnPiF = New System.Windows.Forms.Button()
        Me.pnlDsBo = New System.Windows.Forms.Panel()
        Me.btnBoDsB = New System.Windows.Forms.Button()
        Me.btnBoDs4 = New System.Windows.Forms.Button()
        Me.btnBoDs3 = New System.Windows.Forms.Button()
        Me.btnBoDs2 = New System.Windows.Forms.Button()
        Me.btnBoDs1 = New System.Windows.Forms.Button()
        Me.btnBoDs = New System.Windows.Forms.Button()
        Me.pnlDsBi = New System.Windows.Forms.Panel()
        Me.btnBiDsB = New System.Windows.Forms.Button()
        Me.btnBiDs4 = New System.Windows.Forms.Button()
        Me.btnBiDs3 = New System.Windows.Forms.Button()
        Me.btnBiDs2 = New System.Windows.Forms.Button()
        Me.btnBiDs1 = New System.Windows.Forms.Button()
        Me.btnBiDs = New System.Windows.Forms.Button()
        Me.pnlDsFo = New System.Windows.Forms.Panel()
        Me.btnFoDsB = New System.Windows.Forms.Button()
        Me.btnFoDs4 = New System.Windows.Forms.Button()
        Me.btnFoDs3 = New System.Windows.Forms.Button()
        Me.btnFoDs2 = New System.Windows.Forms.Button()
        Me.btnFoDs1 = New System.Windows.Forms.Button()
        Me.btnFoDs = New System.Windows.Forms.Button()
        Me.pnlDsFi = New System.Windows.Forms.Panel()
        Me.btnFiDsB = New System.Windows.Forms.Button()
        Me.btnFiDs4 = New System.Windows.Forms.Button()
        Me.btnFiDs3 = New System.Windows.Forms.Button()
        Me.btnFiDs2 = New System.Windows.Forms.Button()
        Me.btnFiDs1 = New System.Windows.Forms.Button()
        Me.btnFiDs = New System.Windows.Forms.Button()
        Me.pnlStSq = New System.Windows.Forms.Panel()
        Me.btnStSqB = New System.Windows.Forms.Button()
        Me.btnStSq4 = New System.Windows.Forms.Button()
        Me.btnStSq3 = New System.Windows.Forms.Button()
        Me.btnStSq2 = New System.Windows.Forms.Button()
        Me.btnStSq1 = New System.Windows.Forms.Button()
        Me.btnStSq = New System.Windows.Forms.Button()
        Me.pnlChSq = New System.Windows.Forms.Panel()
        Me.btnChSq1 = New System.Windows.Forms.Button()
        Me.btnChSq = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnFlyingSpin = New System.Windows.Forms.Button()
        Me.btnSpn = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbSpin = New System.Windows.Forms.Label()
        Me.pnlPSpCo = New System.Windows.Forms.Panel()
        Me.btnPCoSpB = New System.Windows.Forms.Button()
        Me.btnPCoSp4 = New System.Windows.Forms.Button()
        Me.btnPCoSp3 = New System.Windows.Forms.Button()
        Me.btnPCoSp2 = New System.Windows.Forms.Button()
        Me.btnPCoSp1 = New System.Windows.Forms.Button()
        Me.btnPCoSp = New System.Windows.Forms.Button()
        Me.pnlPSp = New System.Windows.Forms.Panel()
        Me.btnPSpB = New System.Windows.Forms.Button()
        Me.btnPSp4 = New System.Windows.Forms.Button()
        Me.btnPSp3 = New System.Windows.Forms.Button()
        Me.btnPSp2 = New System.Windows.Forms.Button()
        Me.btnPSp1 = New System.Windows.Forms.Button()
        Me.btnPSp = New System.Windows.Forms.Button()
        Me.pnlSpC = New System.Windows.Forms.Panel()
        Me.btnCSpB = New System.Windows.Forms.Button()
        Me.btnCSp4 = New System.Windows.Forms.Button()
        Me.btnCSp3 = New System.Windows.Forms.Button()
        Me.btnCSp2 = New System.Windows.Forms.Button()
        Me.btnCSp1 = New System.Windows.Forms.Button()
        Me.btnCCSp = New System.Windows.Forms.Button()
        Me.btnFCSp = New System.Windows.Forms.Button()
        Me.btnCSp = New System.Windows.Forms.Button()
        Me.pnlSpU = New System.Windows.Forms.Panel()
        Me.btnUSpB = New System.Windows.Forms.Button()
        Me.btnUSp4 = New System.Windows.Forms.Button()
        Me.btnUSp3 = New System.Windows.Forms.Button()
        Me.btnUSp2 = New System.Windows.Forms.Button()
        Me.btnUSp1 = New System.Windows.Forms.Button()
        Me.btnCUSp = New System.Windows.Forms.Button()
        Me.btnFUSp = New System.Windows.Forms.Button()
        Me.btnUSp = New System.Windows.Forms.Button()
        Me.pnlSpL = New System.Windows.Forms.Panel()
        Me.btnLSpB = New System.Windows.Forms.Button()
        Me.btnLSp4 = New System.Windows.Forms.Button()
        Me.btnLSp3 = New System.Windows.Forms.Button()
        Me.btnLSp2 = New System.Windows.Forms.Button()
        Me.btnLSp1 = New System.Windows.Forms.Button()
        Me.btnCLSp = New System.Windows.Forms.Button()
        Me.btnFLSp = New System.Windows.Forms.Button()
        Me.btnLSp = New System.Windows.Forms.Button()
        Me.pnlSpCo = New System.Windows.Forms.Panel()
        Me.btnCoSpB = New System.Windows.Forms.Button()
        Me.btnCoSp4 = New System.Windows.Forms.Button()
        Me.btnCoSp3 = New System.Windows.Forms.Button()
        Me.btnCoSp2 = New System.Windows.Forms.Button()
        Me.btnCoSp1 = New System.Windows.Forms.Button()
        Me.btnCCoSp = New System.Windows.Forms.Button()
        Me.btnFCoSp = New System.Windows.Forms.Button()
        Me.btnCoSp = New System.Windows.Forms.Button()
        Me.pnlSpS = New System.Windows.Forms.Panel()
        Me.btnSSpB = New System.Windows.Forms.Button()
        Me.btnSSp4 = New System.Windows.Forms.Button()
        Me.btnSSp3 = New System.Windows.Forms.Button()
        Me.btnSSp2 = New System.Windows.Forms.Button()
        Me.btnSSp1 = New System.Windows.Forms.Button()
        Me.btnCSSp = New System.Windows.Forms.Button()
        Me.btnFSSp = New System.Windows.Forms.Button()
        Me.btnSSp = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.pnlLi7 = New System.Windows.Forms.Panel()
        Me.Button196 = New System.Windows.Forms.Button()
        Me.btn5RLiB = New System.Windows.Forms.Button()
        Me.btn5RLi4 = New System.Windows.Forms.Button()
        Me.btn5RLi3 = New System.Windows.Forms.Button()
        Me.btn5RLi2 = New System.Windows.Forms.Button()
        Me.btn5RLi1 = New System.Windows.Forms.Button()
        Me.btn5RLi = New System.Windows.Forms.Button()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Button117 = New System.Windows.Forms.Button()
        Me.Button118 = New System.Windows.Forms.Button()
        Me.Button119 = New System.Windows.Forms.Button()
        Me.Button120 = New System.Windows.Forms.Button()
        Me.Button121 = New System.Windows.Forms.Button()
        Me.Button122 = New System.Windows.Forms.Button()
        Me.Button123 = New System.Windows.Forms.Button()
        Me.pnlLi8 = New System.Windows.Forms.Panel()
        Me.Button189 = New System.Windows.Forms.Button()
        Me.btn5BLiB = New System.Windows.Forms.Button()
        Me.btn5BLi4 = New System.Windows.Forms.Button()
        Me.btn5BLi3 = New System.Windows.Forms.Button()
        Me.btn5BLi2 = New System.Windows.Forms.Button()
        Me.btn5BLi1 = New System.Windows.Forms.Button()
        Me.btn5BLi = New System.Windows.Forms.Button()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Button124 = New System.Windows.Forms.Button()
        Me.Button125 = New System.Windows.Forms.Button()
        Me.Button126 = New System.Windows.Forms.Button()
        Me.Button127 = New System.Windows.Forms.Button()
        Me.Button128 = New System.Windows.Forms.Button()
        Me.Button129 = New System.Windows.Forms.Button()
        Me.Button130 = New System.Windows.Forms.Button()
        Me.pnlLi6 = New System.Windows.Forms.Panel()
        Me.Button182 = New System.Windows.Forms.Button()
        Me.btn5SLiB = New System.Windows.Forms.Button()
        Me.btn5SLi4 = New System.Windows.Forms.Button()
        Me.btn5SLi3 = New System.Windows.Forms.Button()
        Me.btn5SLi2 = New System.Windows.Forms.Button()
        Me.btn5SLi1 = New System.Windows.Forms.Button()
        Me.btn5SLi = New System.Windows.Forms.Button()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Button131 = New System.Windows.Forms.Button()
        Me.Button132 = New System.Windows.Forms.Button()
        Me.Button133 = New System.Windows.Forms.Button()
        Me.Button134 = New System.Windows.Forms.Button()
        Me.Button135 = New System.Windows.Forms.Button()
        Me.Button136 = New System.Windows.Forms.Button()
        Me.Button137 = New System.Windows.Forms.Button()
        Me.pnlLi4 = New System.Windows.Forms.Panel()
        Me.Button175 = New System.Windows.Forms.Button()
        Me.btn5ALiB = New System.Windows.Forms.Button()
        Me.btn5ALi4 = New System.Windows.Forms.Button()
        Me.btn5ALi3 = New System.Windows.Forms.Button()
        Me.btn5ALi2 = New System.Windows.Forms.Button()
        Me.btn5ALi1 = New System.Windows.Forms.Button()
        Me.btn5ALi = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button106 = New System.Windows.Forms.Button()
        Me.Button107 = New System.Windows.Forms.Button()
        Me.Button108 = New System.Windows.Forms.Button()
        Me.Button109 = New System.Windows.Forms.Button()
        Me.pnlLi5 = New System.Windows.Forms.Panel()
        Me.Button168 = New System.Windows.Forms.Button()
        Me.btn5TLiB = New System.Windows.Forms.Button()
        Me.btn5TLi4 = New System.Windows.Forms.Button()
        Me.btn5TLi3 = New System.Windows.Forms.Button()
        Me.btn5TLi2 = New System.Windows.Forms.Button()
        Me.btn5TLi1 = New System.Windows.Forms.Button()
        Me.btn5TLi = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Button110 = New System.Windows.Forms.Button()
        Me.Button111 = New System.Windows.Forms.Button()
        Me.Button112 = New System.Windows.Forms.Button()
        Me.Button113 = New System.Windows.Forms.Button()
        Me.Button114 = New System.Windows.Forms.Button()
        Me.Button115 = New System.Windows.Forms.Button()
        Me.Button116 = New System.Windows.Forms.Button()
        Me.pnlLi2 = New System.Windows.Forms.Panel()
        Me.Button161 = New System.Windows.Forms.Button()
        Me.btn3LiB = New System.Windows.Forms.Button()
        Me.btn3Li4 = New System.Windows.Forms.Button()
        Me.btn3Li3 = New System.Windows.Forms.Button()
        Me.btn3Li2 = New System.Windows.Forms.Button()
        Me.btn3Li1 = New System.Windows.Forms.Button()
        Me.btn3Li = New System.Windows.Forms.Button()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.pnlLi3 = New System.Windows.Forms.Panel()
        Me.Button152 = New System.Windows.Forms.Button()
        Me.btn4LiB = New System.Windows.Forms.Button()
        Me.btn4Li4 = New System.Windows.Forms.Button()
        Me.btn4Li3 = New System.Windows.Forms.Button()
        Me.btn4Li2 = New System.Windows.Forms.Button()
        Me.btn4Li1 = New System.Windows.Forms.Button()
        Me.btn4Li = New System.Windows.Forms.Button()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.pnlLi1 = New System.Windows.Forms.Panel()
        Me.Button145 = New System.Windows.Forms.Button()
        Me.btn2LiB = New System.Windows.Forms.Button()
        Me.btn2Li4 = New System.Windows.Forms.Button()
        Me.btn2Li3 = New System.Windows.Forms.Button()
        Me.btn2Li2 = New System.Windows.Forms.Button()
        Me.btn2Li1 = New System.Windows.Forms.Button()
        Me.btn2Li = New System.Windows.Forms.Button()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.pnlLi0 = New System.Windows.Forms.Panel()
        Me.Button138 = New System.Windows.Forms.Button()
        Me.btn1LiB = New System.Windows.Forms.Button()
        Me.btn1Li4 = New System.Windows.Forms.Button()
        Me.btn1Li3 = New System.Windows.Forms.Button()
        Me.btn1Li2 = New System.Windows.Forms.Button()
        Me.btn1Li1 = New System.Windows.Forms.Button()
        Me.btn1Li = New System.Windows.Forms.Button()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Button158 = New System.Windows.Forms.Button()
        Me.Button157 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.btnATw = New System.Windows.Forms.Button()
        Me.btnTw = New System.Windows.Forms.Button()
        Me.pnlTw7 = New System.Windows.Forms.Panel()
        Me.btn4ATwB = New System.Windows.Forms.Button()
        Me.btn4ATw4 = New System.Windows.Forms.Button()
        Me.btn4ATw3 = New System.Windows.Forms.Button()
        Me.btn4ATw2 = New System.Windows.Forms.Button()
        Me.btn4ATw1 = New System.Windows.Forms.Button()
        Me.btn4ATw = New System.Windows.Forms.Button()
        Me.pnlTw6 = New System.Windows.Forms.Panel()
        Me.btn3ATwB = New System.Windows.Forms.Button()
        Me.btn3ATw4 = New System.Windows.Forms.Button()
        Me.btn3ATw3 = New System.Windows.Forms.Button()
        Me.btn3ATw2 = New System.Windows.Forms.Button()
        Me.btn3ATw1 = New System.Windows.Forms.Button()
        Me.btn3ATw = New System.Windows.Forms.Button()
        Me.pnlTw5 = New System.Windows.Forms.Panel()
        Me.btn2ATwB = New System.Windows.Forms.Button()
        Me.btn2ATw4 = New System.Windows.Forms.Button()
        Me.btn2ATw3 = New System.Windows.Forms.Button()
        Me.btn2ATw2 = New System.Windows.Forms.Button()
        Me.btn2ATw1 = New System.Windows.Forms.Button()
        Me.btn2ATw = New System.Windows.Forms.Button()
        Me.pnlTw4 = New System.Windows.Forms.Panel()
        Me.btn1ATwB = New System.Windows.Forms.Button()
        Me.btn1ATw4 = New System.Windows.Forms.Button()
        Me.btn1ATw3 = New System.Windows.Forms.Button()
        Me.btn1ATw2 = New System.Windows.Forms.Button()
        Me.btn1ATw1 = New System.Windows.Forms.Button()
        Me.btn1ATw = New System.Windows.Forms.Button()
        Me.pnlTw3 = New System.Windows.Forms.Panel()
        Me.btn4TwB = New System.Windows.Forms.Button()
        Me.btn4Tw4 = New System.Windows.Forms.Button()
        Me.btn4Tw3 = New System.Windows.Forms.Button()
        Me.btn4Tw2 = New System.Windows.Forms.Button()
        Me.btn4Tw1 = New System.Windows.Forms.Button()
        Me.btn4Tw = New System.Windows.Forms.Button()
        Me.pnlTw2 = New System.Windows.Forms.Panel()
        Me.btn3TwB = New System.Windows.Forms.Button()
        Me.btn3Tw4 = New System.Windows.Forms.Button()
        Me.btn3Tw3 = New System.Windows.Forms.Button()
        Me.btn3Tw2 = New System.Windows.Forms.Button()
        Me.btn3Tw1 = New System.Windows.Forms.Button()
        Me.btn3Tw = New System.Windows.Forms.Button()
        Me.pnlTw1 = New System.Windows.Forms.Panel()
        Me.btn2TwB = New System.Windows.Forms.Button()
        Me.btn2Tw4 = New System.Windows.Forms.Button()
        Me.btn2Tw3 = New System.Windows.Forms.Button()
        Me.btn2Tw2 = New System.Windows.Forms.Button()
        Me.btn2Tw1 = New System.Windows.Forms.Button()
        Me.btn2Tw = New System.Windows.Forms.Button()
        Me.pnlTw0 = New System.Windows.Forms.Panel()
        Me.btn1TwB = New System.Windows.Forms.Button()
        Me.btn1Tw4 = New System.Windows.Forms.Button()
        Me.btn1Tw3 = New System.Windows.Forms.Button()
        Me.btn1Tw2 = New System.Windows.Forms.Button()
        Me.btn1Tw1 = New System.Windows.Forms.Button()
        Me.btn1Tw = New System.Windows.Forms.Button()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlJpEu.SuspendLayout()
        Me.pnlThLz.SuspendLayout()
        Me.pnlThF.SuspendLayout()
        Me.pnlThLo.SuspendLayout()
        Me.pnlThT.SuspendLayout()
        Me.pnlThA.SuspendLayout()
        Me.pnlThS.SuspendLayout()
        Me.pnlJpS.SuspendLayout()
        Me.pnlJpLz.SuspendLayout()
        Me.pnlJpF.SuspendLayout()
        Me.pnlJpLo.SuspendLayout()
        Me.pnlJpT.SuspendLayout()
        Me.pnlJpA.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlPif.SuspendLayout()
        Me.pnlDsBo.SuspendLayout()
        Me.pnlDsBi.SuspendLayout()
        Me.pnlDsFo.SuspendLayout()
        Me.pnlDsFi.SuspendLayout()
        Me.pnlStSq.SuspendLayout()
        Me.pnlChSq.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.pnlPSpCo.SuspendLayout()
        Me.pnlPSp.SuspendLayout()
        Me.pnlSpC.SuspendLayout()
        Me.pnlSpU.SuspendLayout()
        Me.pnlSpL.SuspendLayout()
        Me.pnlSpCo.SuspendLayout()
        Me.pnlSpS.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.pnlLi7.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.pnlLi8.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.pnlLi6.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.pnlLi4.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.pnlLi5.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.pnlLi2.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.pnlLi3.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.pnlLi1.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.pnlLi0.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.pnlTw7.SuspendLayout()
        Me.pnlTw6.SuspendLayout()
        Me.pnlTw5.SuspendLayout()
        Me.pnlTw4.SuspendLayout()
        Me.pnlTw3.SuspendLayout()
        Me.pnlTw2.SuspendLayout()
        Me.pnlTw1.SuspendLayout()
        Me.pnlTw0.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Navy
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(888, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 40)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "P 10:00"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Navy
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Silver
        Me.Label15.Location = New System.Drawing.Point(980, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 40)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Time"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Navy
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(1052, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 40)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "23:59"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'btnJmp1A
        '
        Me.btnJmp1A.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1A.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1A.ForeColor = System.Drawing.Color.White
        Me.btnJmp1A.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1A.Name = "btnJmp1A"
        Me.btnJmp1A.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1A.TabIndex = 26
        Me.btnJmp1A.Tag = "1A"
        Me.btnJmp1A.Text = "1"
        Me.btnJmp1A.UseVisualStyleBackColor = False
        '
        'btnJmpA
        '
        Me.btnJmpA.BackColor = System.Drawing.Color.Black
        Me.btnJmpA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpA.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpA.ForeColor = System.Drawing.Color.White
        Me.btnJmpA.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpA.Name = "btnJmpA"
        Me.btnJmpA.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpA.TabIndex = 40
        Me.btnJmpA.Tag = "A"
        Me.btnJmpA.Text = "AXEL"
        Me.btnJmpA.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(350, 50)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(12, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(717, 606)
        Me.TabControl1.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.pnlJpEu)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.pnlThLz)
        Me.TabPage1.Controls.Add(Me.pnlThF)
        Me.TabPage1.Controls.Add(Me.pnlThLo)
        Me.TabPage1.Controls.Add(Me.pnlThT)
        Me.TabPage1.Controls.Add(Me.pnlThA)
        Me.TabPage1.Controls.Add(Me.pnlThS)
        Me.TabPage1.Controls.Add(Me.pnlJpS)
        Me.TabPage1.Controls.Add(Me.pnlJpLz)
        Me.TabPage1.Controls.Add(Me.pnlJpF)
        Me.TabPage1.Controls.Add(Me.pnlJpLo)
        Me.TabPage1.Controls.Add(Me.pnlJpT)
        Me.TabPage1.Controls.Add(Me.btnJmp1W)
        Me.TabPage1.Controls.Add(Me.btnJmpRep)
        Me.TabPage1.Controls.Add(Me.btnJmpSeq)
        Me.TabPage1.Controls.Add(Me.btnJmpCombo)
        Me.TabPage1.Controls.Add(Me.pnlJpA)
        Me.TabPage1.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 54)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(709, 548)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Jumps / Throw"
        '
        'pnlJpEu
        '
        Me.pnlJpEu.BackColor = System.Drawing.Color.Silver
        Me.pnlJpEu.Controls.Add(Me.Button1)
        Me.pnlJpEu.Controls.Add(Me.Button2)
        Me.pnlJpEu.Controls.Add(Me.Button3)
        Me.pnlJpEu.Controls.Add(Me.btnJmp1Eu)
        Me.pnlJpEu.Controls.Add(Me.btnJmpEu)
        Me.pnlJpEu.Location = New System.Drawing.Point(12, 476)
        Me.pnlJpEu.Name = "pnlJpEu"
        Me.pnlJpEu.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpEu.TabIndex = 55
        Me.pnlJpEu.Tag = "Eu"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(276, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 52)
        Me.Button1.TabIndex = 43
        Me.Button1.Tag = "4Lz"
        Me.Button1.Text = "4"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MediumBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(220, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 52)
        Me.Button2.TabIndex = 42
        Me.Button2.Tag = "3Lz"
        Me.Button2.Text = "3"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Blue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(164, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 52)
        Me.Button3.TabIndex = 41
        Me.Button3.Tag = "2Lz"
        Me.Button3.Text = "2"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'btnJmp1Eu
        '
        Me.btnJmp1Eu.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1Eu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1Eu.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1Eu.ForeColor = System.Drawing.Color.White
        Me.btnJmp1Eu.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1Eu.Name = "btnJmp1Eu"
        Me.btnJmp1Eu.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1Eu.TabIndex = 26
        Me.btnJmp1Eu.Tag = "1Eu"
        Me.btnJmp1Eu.Text = "1"
        Me.btnJmp1Eu.UseVisualStyleBackColor = False
        '
        'btnJmpEu
        '
        Me.btnJmpEu.BackColor = System.Drawing.Color.Black
        Me.btnJmpEu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpEu.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpEu.ForeColor = System.Drawing.Color.White
        Me.btnJmpEu.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpEu.Name = "btnJmpEu"
        Me.btnJmpEu.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpEu.TabIndex = 40
        Me.btnJmpEu.Tag = "Eu"
        Me.btnJmpEu.Text = "EULER"
        Me.btnJmpEu.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(368, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(232, 32)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "THROWS"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(232, 32)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "SOLO JUMPS"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlThLz
        '
        Me.pnlThLz.BackColor = System.Drawing.Color.White
        Me.pnlThLz.Controls.Add(Me.btn4LzTh)
        Me.pnlThLz.Controls.Add(Me.btn3LzTh)
        Me.pnlThLz.Controls.Add(Me.btn2LzTh)
        Me.pnlThLz.Controls.Add(Me.btn1LzTh)
        Me.pnlThLz.Controls.Add(Me.btnLzTh)
        Me.pnlThLz.Location = New System.Drawing.Point(368, 348)
        Me.pnlThLz.Name = "pnlThLz"
        Me.pnlThLz.Size = New System.Drawing.Size(332, 60)
        Me.pnlThLz.TabIndex = 41
        Me.pnlThLz.Tag = "LzTh"
        '
        'btn4LzTh
        '
        Me.btn4LzTh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4LzTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4LzTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4LzTh.ForeColor = System.Drawing.Color.White
        Me.btn4LzTh.Location = New System.Drawing.Point(276, 4)
        Me.btn4LzTh.Name = "btn4LzTh"
        Me.btn4LzTh.Size = New System.Drawing.Size(52, 52)
        Me.btn4LzTh.TabIndex = 43
        Me.btn4LzTh.Tag = "4LzTh"
        Me.btn4LzTh.Text = "4"
        Me.btn4LzTh.UseVisualStyleBackColor = False
        '
        'btn3LzTh
        '
        Me.btn3LzTh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3LzTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3LzTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3LzTh.ForeColor = System.Drawing.Color.White
        Me.btn3LzTh.Location = New System.Drawing.Point(220, 4)
        Me.btn3LzTh.Name = "btn3LzTh"
        Me.btn3LzTh.Size = New System.Drawing.Size(52, 52)
        Me.btn3LzTh.TabIndex = 42
        Me.btn3LzTh.Tag = "3LzTh"
        Me.btn3LzTh.Text = "3"
        Me.btn3LzTh.UseVisualStyleBackColor = False
        '
        'btn2LzTh
        '
        Me.btn2LzTh.BackColor = System.Drawing.Color.Blue
        Me.btn2LzTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2LzTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2LzTh.ForeColor = System.Drawing.Color.White
        Me.btn2LzTh.Location = New System.Drawing.Point(164, 4)
        Me.btn2LzTh.Name = "btn2LzTh"
        Me.btn2LzTh.Size = New System.Drawing.Size(52, 52)
        Me.btn2LzTh.TabIndex = 41
        Me.btn2LzTh.Tag = "2LzTh"
        Me.btn2LzTh.Text = "2"
        Me.btn2LzTh.UseVisualStyleBackColor = False
        '
        'btn1LzTh
        '
        Me.btn1LzTh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1LzTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1LzTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1LzTh.ForeColor = System.Drawing.Color.White
        Me.btn1LzTh.Location = New System.Drawing.Point(108, 4)
        Me.btn1LzTh.Name = "btn1LzTh"
        Me.btn1LzTh.Size = New System.Drawing.Size(52, 52)
        Me.btn1LzTh.TabIndex = 26
        Me.btn1LzTh.Tag = "1LzTh"
        Me.btn1LzTh.Text = "1"
        Me.btn1LzTh.UseVisualStyleBackColor = False
        '
        'btnLzTh
        '
        Me.btnLzTh.BackColor = System.Drawing.Color.Black
        Me.btnLzTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLzTh.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLzTh.ForeColor = System.Drawing.Color.White
        Me.btnLzTh.Location = New System.Drawing.Point(8, 4)
        Me.btnLzTh.Name = "btnLzTh"
        Me.btnLzTh.Size = New System.Drawing.Size(96, 52)
        Me.btnLzTh.TabIndex = 40
        Me.btnLzTh.Tag = "LzTh"
        Me.btnLzTh.Text = "LUTZ"
        Me.btnLzTh.UseVisualStyleBackColor = False
        '
        'pnlThF
        '
        Me.pnlThF.BackColor = System.Drawing.Color.Silver
        Me.pnlThF.Controls.Add(Me.btn4FTh)
        Me.pnlThF.Controls.Add(Me.btn3FTh)
        Me.pnlThF.Controls.Add(Me.btn2FTh)
        Me.pnlThF.Controls.Add(Me.btn1FTh)
        Me.pnlThF.Controls.Add(Me.btnFTh)
        Me.pnlThF.Location = New System.Drawing.Point(368, 284)
        Me.pnlThF.Name = "pnlThF"
        Me.pnlThF.Size = New System.Drawing.Size(332, 60)
        Me.pnlThF.TabIndex = 40
        Me.pnlThF.Tag = "FTh"
        '
        'btn4FTh
        '
        Me.btn4FTh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4FTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4FTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4FTh.ForeColor = System.Drawing.Color.White
        Me.btn4FTh.Location = New System.Drawing.Point(276, 4)
        Me.btn4FTh.Name = "btn4FTh"
        Me.btn4FTh.Size = New System.Drawing.Size(52, 52)
        Me.btn4FTh.TabIndex = 43
        Me.btn4FTh.Tag = "4FTh"
        Me.btn4FTh.Text = "4"
        Me.btn4FTh.UseVisualStyleBackColor = False
        '
        'btn3FTh
        '
        Me.btn3FTh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3FTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3FTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3FTh.ForeColor = System.Drawing.Color.White
        Me.btn3FTh.Location = New System.Drawing.Point(220, 4)
        Me.btn3FTh.Name = "btn3FTh"
        Me.btn3FTh.Size = New System.Drawing.Size(52, 52)
        Me.btn3FTh.TabIndex = 42
        Me.btn3FTh.Tag = "3FTh"
        Me.btn3FTh.Text = "3"
        Me.btn3FTh.UseVisualStyleBackColor = False
        '
        'btn2FTh
        '
        Me.btn2FTh.BackColor = System.Drawing.Color.Blue
        Me.btn2FTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2FTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2FTh.ForeColor = System.Drawing.Color.White
        Me.btn2FTh.Location = New System.Drawing.Point(164, 4)
        Me.btn2FTh.Name = "btn2FTh"
        Me.btn2FTh.Size = New System.Drawing.Size(52, 52)
        Me.btn2FTh.TabIndex = 41
        Me.btn2FTh.Tag = "2FTh"
        Me.btn2FTh.Text = "2"
        Me.btn2FTh.UseVisualStyleBackColor = False
        '
        'btn1FTh
        '
        Me.btn1FTh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1FTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1FTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1FTh.ForeColor = System.Drawing.Color.White
        Me.btn1FTh.Location = New System.Drawing.Point(108, 4)
        Me.btn1FTh.Name = "btn1FTh"
        Me.btn1FTh.Size = New System.Drawing.Size(52, 52)
        Me.btn1FTh.TabIndex = 26
        Me.btn1FTh.Tag = "1FTh"
        Me.btn1FTh.Text = "1"
        Me.btn1FTh.UseVisualStyleBackColor = False
        '
        'btnFTh
        '
        Me.btnFTh.BackColor = System.Drawing.Color.Black
        Me.btnFTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFTh.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFTh.ForeColor = System.Drawing.Color.White
        Me.btnFTh.Location = New System.Drawing.Point(8, 4)
        Me.btnFTh.Name = "btnFTh"
        Me.btnFTh.Size = New System.Drawing.Size(96, 52)
        Me.btnFTh.TabIndex = 40
        Me.btnFTh.Tag = "FTh"
        Me.btnFTh.Text = "FLIP"
        Me.btnFTh.UseVisualStyleBackColor = False
        '
        'pnlThLo
        '
        Me.pnlThLo.BackColor = System.Drawing.Color.White
        Me.pnlThLo.Controls.Add(Me.btn4LoTh)
        Me.pnlThLo.Controls.Add(Me.btn3LoTh)
        Me.pnlThLo.Controls.Add(Me.btn2LoTh)
        Me.pnlThLo.Controls.Add(Me.btn1LoTh)
        Me.pnlThLo.Controls.Add(Me.btnLoTh)
        Me.pnlThLo.Location = New System.Drawing.Point(368, 220)
        Me.pnlThLo.Name = "pnlThLo"
        Me.pnlThLo.Size = New System.Drawing.Size(332, 60)
        Me.pnlThLo.TabIndex = 39
        Me.pnlThLo.Tag = "LoTh"
        '
        'btn4LoTh
        '
        Me.btn4LoTh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4LoTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4LoTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4LoTh.ForeColor = System.Drawing.Color.White
        Me.btn4LoTh.Location = New System.Drawing.Point(276, 4)
        Me.btn4LoTh.Name = "btn4LoTh"
        Me.btn4LoTh.Size = New System.Drawing.Size(52, 52)
        Me.btn4LoTh.TabIndex = 43
        Me.btn4LoTh.Tag = "4LoTh"
        Me.btn4LoTh.Text = "4"
        Me.btn4LoTh.UseVisualStyleBackColor = False
        '
        'btn3LoTh
        '
        Me.btn3LoTh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3LoTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3LoTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3LoTh.ForeColor = System.Drawing.Color.White
        Me.btn3LoTh.Location = New System.Drawing.Point(220, 4)
        Me.btn3LoTh.Name = "btn3LoTh"
        Me.btn3LoTh.Size = New System.Drawing.Size(52, 52)
        Me.btn3LoTh.TabIndex = 42
        Me.btn3LoTh.Tag = "3LoTh"
        Me.btn3LoTh.Text = "3"
        Me.btn3LoTh.UseVisualStyleBackColor = False
        '
        'btn2LoTh
        '
        Me.btn2LoTh.BackColor = System.Drawing.Color.Blue
        Me.btn2LoTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2LoTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2LoTh.ForeColor = System.Drawing.Color.White
        Me.btn2LoTh.Location = New System.Drawing.Point(164, 4)
        Me.btn2LoTh.Name = "btn2LoTh"
        Me.btn2LoTh.Size = New System.Drawing.Size(52, 52)
        Me.btn2LoTh.TabIndex = 41
        Me.btn2LoTh.Tag = "2LoTh"
        Me.btn2LoTh.Text = "2"
        Me.btn2LoTh.UseVisualStyleBackColor = False
        '
        'btn1LoTh
        '
        Me.btn1LoTh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1LoTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1LoTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1LoTh.ForeColor = System.Drawing.Color.White
        Me.btn1LoTh.Location = New System.Drawing.Point(108, 4)
        Me.btn1LoTh.Name = "btn1LoTh"
        Me.btn1LoTh.Size = New System.Drawing.Size(52, 52)
        Me.btn1LoTh.TabIndex = 26
        Me.btn1LoTh.Tag = "1LoTh"
        Me.btn1LoTh.Text = "1"
        Me.btn1LoTh.UseVisualStyleBackColor = False
        '
        'btnLoTh
        '
        Me.btnLoTh.BackColor = System.Drawing.Color.Black
        Me.btnLoTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoTh.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoTh.ForeColor = System.Drawing.Color.White
        Me.btnLoTh.Location = New System.Drawing.Point(8, 4)
        Me.btnLoTh.Name = "btnLoTh"
        Me.btnLoTh.Size = New System.Drawing.Size(96, 52)
        Me.btnLoTh.TabIndex = 40
        Me.btnLoTh.Tag = "LoTh"
        Me.btnLoTh.Text = "LOOP"
        Me.btnLoTh.UseVisualStyleBackColor = False
        '
        'pnlThT
        '
        Me.pnlThT.BackColor = System.Drawing.Color.Silver
        Me.pnlThT.Controls.Add(Me.btn4TTh)
        Me.pnlThT.Controls.Add(Me.btn3TTh)
        Me.pnlThT.Controls.Add(Me.btn2TTh)
        Me.pnlThT.Controls.Add(Me.btn1TTh)
        Me.pnlThT.Controls.Add(Me.btnTTh)
        Me.pnlThT.Location = New System.Drawing.Point(368, 156)
        Me.pnlThT.Name = "pnlThT"
        Me.pnlThT.Size = New System.Drawing.Size(332, 60)
        Me.pnlThT.TabIndex = 38
        Me.pnlThT.Tag = "TTh"
        '
        'btn4TTh
        '
        Me.btn4TTh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4TTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4TTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4TTh.ForeColor = System.Drawing.Color.White
        Me.btn4TTh.Location = New System.Drawing.Point(276, 4)
        Me.btn4TTh.Name = "btn4TTh"
        Me.btn4TTh.Size = New System.Drawing.Size(52, 52)
        Me.btn4TTh.TabIndex = 43
        Me.btn4TTh.Tag = "4TTh"
        Me.btn4TTh.Text = "4"
        Me.btn4TTh.UseVisualStyleBackColor = False
        '
        'btn3TTh
        '
        Me.btn3TTh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3TTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3TTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3TTh.ForeColor = System.Drawing.Color.White
        Me.btn3TTh.Location = New System.Drawing.Point(220, 4)
        Me.btn3TTh.Name = "btn3TTh"
        Me.btn3TTh.Size = New System.Drawing.Size(52, 52)
        Me.btn3TTh.TabIndex = 42
        Me.btn3TTh.Tag = "3TTh"
        Me.btn3TTh.Text = "3"
        Me.btn3TTh.UseVisualStyleBackColor = False
        '
        'btn2TTh
        '
        Me.btn2TTh.BackColor = System.Drawing.Color.Blue
        Me.btn2TTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2TTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2TTh.ForeColor = System.Drawing.Color.White
        Me.btn2TTh.Location = New System.Drawing.Point(164, 4)
        Me.btn2TTh.Name = "btn2TTh"
        Me.btn2TTh.Size = New System.Drawing.Size(52, 52)
        Me.btn2TTh.TabIndex = 41
        Me.btn2TTh.Tag = "2TTh"
        Me.btn2TTh.Text = "2"
        Me.btn2TTh.UseVisualStyleBackColor = False
        '
        'btn1TTh
        '
        Me.btn1TTh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1TTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1TTh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1TTh.ForeColor = System.Drawing.Color.White
        Me.btn1TTh.Location = New System.Drawing.Point(108, 4)
        Me.btn1TTh.Name = "btn1TTh"
        Me.btn1TTh.Size = New System.Drawing.Size(52, 52)
        Me.btn1TTh.TabIndex = 26
        Me.btn1TTh.Tag = "1TTh"
        Me.btn1TTh.Text = "1"
        Me.btn1TTh.UseVisualStyleBackColor = False
        '
        'btnTTh
        '
        Me.btnTTh.BackColor = System.Drawing.Color.Black
        Me.btnTTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTTh.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTTh.ForeColor = System.Drawing.Color.White
        Me.btnTTh.Location = New System.Drawing.Point(8, 4)
        Me.btnTTh.Name = "btnTTh"
        Me.btnTTh.Size = New System.Drawing.Size(96, 52)
        Me.btnTTh.TabIndex = 40
        Me.btnTTh.Tag = "TTh"
        Me.btnTTh.Text = "TOE LOOP"
        Me.btnTTh.UseVisualStyleBackColor = False
        '
        'pnlThA
        '
        Me.pnlThA.BackColor = System.Drawing.Color.White
        Me.pnlThA.Controls.Add(Me.btn4ATh)
        Me.pnlThA.Controls.Add(Me.btn3ATh)
        Me.pnlThA.Controls.Add(Me.btn2ATh)
        Me.pnlThA.Controls.Add(Me.btn1ATh)
        Me.pnlThA.Controls.Add(Me.btnATh)
        Me.pnlThA.Location = New System.Drawing.Point(368, 92)
        Me.pnlThA.Name = "pnlThA"
        Me.pnlThA.Size = New System.Drawing.Size(332, 60)
        Me.pnlThA.TabIndex = 37
        Me.pnlThA.Tag = "ATh"
        '
        'btn4ATh
        '
        Me.btn4ATh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4ATh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATh.ForeColor = System.Drawing.Color.White
        Me.btn4ATh.Location = New System.Drawing.Point(276, 4)
        Me.btn4ATh.Name = "btn4ATh"
        Me.btn4ATh.Size = New System.Drawing.Size(52, 52)
        Me.btn4ATh.TabIndex = 43
        Me.btn4ATh.Tag = "4ATh"
        Me.btn4ATh.Text = "4"
        Me.btn4ATh.UseVisualStyleBackColor = False
        Me.btn4ATh.Visible = False
        '
        'btn3ATh
        '
        Me.btn3ATh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3ATh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATh.ForeColor = System.Drawing.Color.White
        Me.btn3ATh.Location = New System.Drawing.Point(220, 4)
        Me.btn3ATh.Name = "btn3ATh"
        Me.btn3ATh.Size = New System.Drawing.Size(52, 52)
        Me.btn3ATh.TabIndex = 42
        Me.btn3ATh.Tag = "3ATh"
        Me.btn3ATh.Text = "3"
        Me.btn3ATh.UseVisualStyleBackColor = False
        '
        'btn2ATh
        '
        Me.btn2ATh.BackColor = System.Drawing.Color.Blue
        Me.btn2ATh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATh.ForeColor = System.Drawing.Color.White
        Me.btn2ATh.Location = New System.Drawing.Point(164, 4)
        Me.btn2ATh.Name = "btn2ATh"
        Me.btn2ATh.Size = New System.Drawing.Size(52, 52)
        Me.btn2ATh.TabIndex = 41
        Me.btn2ATh.Tag = "2ATh"
        Me.btn2ATh.Text = "2"
        Me.btn2ATh.UseVisualStyleBackColor = False
        '
        'btn1ATh
        '
        Me.btn1ATh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1ATh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATh.ForeColor = System.Drawing.Color.White
        Me.btn1ATh.Location = New System.Drawing.Point(108, 4)
        Me.btn1ATh.Name = "btn1ATh"
        Me.btn1ATh.Size = New System.Drawing.Size(52, 52)
        Me.btn1ATh.TabIndex = 26
        Me.btn1ATh.Tag = "1ATh"
        Me.btn1ATh.Text = "1"
        Me.btn1ATh.UseVisualStyleBackColor = False
        '
        'btnATh
        '
        Me.btnATh.BackColor = System.Drawing.Color.Black
        Me.btnATh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnATh.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnATh.ForeColor = System.Drawing.Color.White
        Me.btnATh.Location = New System.Drawing.Point(8, 4)
        Me.btnATh.Name = "btnATh"
        Me.btnATh.Size = New System.Drawing.Size(96, 52)
        Me.btnATh.TabIndex = 40
        Me.btnATh.Tag = "ATh"
        Me.btnATh.Text = "AXEL"
        Me.btnATh.UseVisualStyleBackColor = False
        '
        'pnlThS
        '
        Me.pnlThS.BackColor = System.Drawing.Color.Silver
        Me.pnlThS.Controls.Add(Me.btn4STh)
        Me.pnlThS.Controls.Add(Me.btn3STh)
        Me.pnlThS.Controls.Add(Me.btn2STh)
        Me.pnlThS.Controls.Add(Me.btn1STh)
        Me.pnlThS.Controls.Add(Me.btnSTh)
        Me.pnlThS.Location = New System.Drawing.Point(368, 412)
        Me.pnlThS.Name = "pnlThS"
        Me.pnlThS.Size = New System.Drawing.Size(332, 60)
        Me.pnlThS.TabIndex = 36
        Me.pnlThS.Tag = "STh"
        '
        'btn4STh
        '
        Me.btn4STh.BackColor = System.Drawing.Color.DarkBlue
        Me.btn4STh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4STh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4STh.ForeColor = System.Drawing.Color.White
        Me.btn4STh.Location = New System.Drawing.Point(276, 4)
        Me.btn4STh.Name = "btn4STh"
        Me.btn4STh.Size = New System.Drawing.Size(52, 52)
        Me.btn4STh.TabIndex = 43
        Me.btn4STh.Tag = "4STh"
        Me.btn4STh.Text = "4"
        Me.btn4STh.UseVisualStyleBackColor = False
        '
        'btn3STh
        '
        Me.btn3STh.BackColor = System.Drawing.Color.MediumBlue
        Me.btn3STh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3STh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3STh.ForeColor = System.Drawing.Color.White
        Me.btn3STh.Location = New System.Drawing.Point(220, 4)
        Me.btn3STh.Name = "btn3STh"
        Me.btn3STh.Size = New System.Drawing.Size(52, 52)
        Me.btn3STh.TabIndex = 42
        Me.btn3STh.Tag = "3STh"
        Me.btn3STh.Text = "3"
        Me.btn3STh.UseVisualStyleBackColor = False
        '
        'btn2STh
        '
        Me.btn2STh.BackColor = System.Drawing.Color.Blue
        Me.btn2STh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2STh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
