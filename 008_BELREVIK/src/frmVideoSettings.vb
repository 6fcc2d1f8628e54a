''' <summary>
''' Lets the user edit video controller settings for referees and judges in five skating categories,
''' along with the preview-mode, loading-screen and time-shift options. On load, the form reads the
''' controller configuration through clsVideoConfig. It then builds one checkable parent node per
''' category in each of two tree views, and fills the three option controls from global strings.
''' Apply writes the global options with WriteConfig, copies every tree check back into the
''' configuration, saves it, calls frmStart.setStartDisplay and closes. The category dictionaries
''' connect building and saving, and both sides rely on the same fixed order of seven child nodes.
''' </summary>
Public Class frmVideoSettings

    ''' <summary>
    ''' pdictTabPageR holds the parent node shown in TreeViewR for each category, and pdictTabPageJ
    ''' holds those in TreeViewJ. CreateTreeView fills them and SaveVideoConfig reads them back by
    ''' the same keys.
    ''' </summary>
    Private pdictTabPageR As Dictionary(Of ECategory, TreeNode)
    Private pdictTabPageJ As Dictionary(Of ECategory, TreeNode)
    ''' <summary>
    ''' LoadVideoConfig replaces this with a fresh instance. Its Settings are what both trees are
    ''' built from and what SaveVideoConfig writes back.
    ''' </summary>
    Private pclsVideoConfig As New clsVideoConfig

    ''' <summary>
    ''' Used only as dictionary keys. The Pair key is matched with the Pairs member of the settings.
    ''' </summary>
    Private Enum ECategory
        Men
        Ladies
        Pair
        IceDance
        SynchronizedSkating
    End Enum

    ''' <summary>
    ''' Both dictionaries start with an empty node per category. CreateTreeView overwrites every
    ''' entry with the node it actually adds to a tree.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        pdictTabPageR = New Dictionary(Of ECategory, TreeNode) _
        From {{ECategory.Men, New TreeNode}, _
              {ECategory.Ladies, New TreeNode},
              {ECategory.Pair, New TreeNode},
              {ECategory.IceDance, New TreeNode},
              {ECategory.SynchronizedSkating, New TreeNode}}
        pdictTabPageJ = New Dictionary(Of ECategory, TreeNode) _
        From {{ECategory.Men, New TreeNode}, _
              {ECategory.Ladies, New TreeNode},
              {ECategory.Pair, New TreeNode},
              {ECategory.IceDance, New TreeNode},
              {ECategory.SynchronizedSkating, New TreeNode}}
    End Sub

    ''' <summary>
    ''' LoadVideoConfig has to run before CreateTreeView, because the trees are built from the
    ''' settings it loads. For both check boxes, any stored value other than "false" checks the box.
    ''' </summary>
    Private Sub frmVideoSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ビデオコントローラ設定ファイルの読込
        LoadVideoConfig()

        'ビデオコントローラ設定ファイルをcsvからTreeViewへ反映
        CreateTreeView()

        'プレビューモードのテキストを表示
        If gstrRefereePreviewMode = "false" Then
            chkRefereePreviewMode.Checked = False
        Else
            chkRefereePreviewMode.Checked = True
        End If

        'ローディング画面の表示のテキストを表示
        If gstrLoadingDisp = "false" Then
            chkLoadingDisp.Checked = False
        Else
            chkLoadingDisp.Checked = True
        End If

        'タイムシフトの間隔のテキストを表示
        Dim vintTimeShift As Integer
        ' An unparsable interval falls back to 3, and anything outside 1 to 10 is cut to the
        ' nearer end. All are written back at once so the file holds the corrected value. The cut
        ' matters because numTimeShift accepts 1 to 10, and setting Value outside them throws.
        Dim vblnCheckTimeShift As Boolean = Integer.TryParse(gstrVideoShiftSpan, vintTimeShift)
        ' For example, a stored "15" parses and becomes 10, and "abc" fails to parse and becomes
        ' 3. A value such as "5" passes through unchanged, and the file is not rewritten.
        If vblnCheckTimeShift = False Then
            vintTimeShift = 3
            gstrVideoShiftSpan = vintTimeShift
            WriteConfig()
        ElseIf vintTimeShift > 10 Then
            vintTimeShift = 10
            gstrVideoShiftSpan = vintTimeShift
            WriteConfig()
        ElseIf vintTimeShift < 1 Then
            vintTimeShift = 1
            gstrVideoShiftSpan = vintTimeShift
            WriteConfig()
        End If
        numTimeShift.Value = vintTimeShift

    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        'プレビューモードの設定を変更
        If chkRefereePreviewMode.Checked = False Then
            gstrRefereePreviewMode = "false"
        Else
            gstrRefereePreviewMode = "true"
        End If

        'ローディング画面を表示の設定を変更
        If chkLoadingDisp.Checked = False Then
            gstrLoadingDisp = "false"
        Else
            gstrLoadingDisp = "true"
        End If

        'タイムシフトの間隔を設定
        gstrVideoShiftSpan = numTimeShift.Value
        ' numTimeShift.Value is converted to text here, so a value of 5 is stored as "5".
        ' WriteConfig then persists all three global options together.
        WriteConfig()

        ' Copies every category's checks from both trees into the configuration and writes it to
        ' file before frmStart.setStartDisplay is called.
        SaveVideoConfig()
        frmStart.setStartDisplay()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clicking a node's text toggles its check box as if the box itself had been clicked. Clicks
    ''' on the box are left to the control, so a box click toggles only once.
    ''' </summary>
    Private Sub TreeViewR_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeViewR.MouseDown

        Dim vobjHti As System.Windows.Forms.TreeViewHitTestInfo = TreeViewR.HitTest(e.Location)
        If vobjHti.Location = System.Windows.Forms.TreeViewHitTestLocations.Label Then

            vobjHti.Node.Checked = Not vobjHti.Node.Checked

        End If

    End Sub

    ''' <summary>
    ''' Gives TreeViewJ the same label-click toggle as TreeViewR.
    ''' </summary>
    Private Sub TreeViewJ_MouseDown(sender As Object, e As MouseEventArgs) Handles TreeViewJ.MouseDown

        Dim vobjHti As System.Windows.Forms.TreeViewHitTestInfo = TreeViewJ.HitTest(e.Location)
        If vobjHti.Location = System.Windows.Forms.TreeViewHitTestLocations.Label Then

            vobjHti.Node.Checked = Not vobjHti.Node.Checked

        End If

    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        If pclsVideoConfig.ResetConfig Then
            ' Nodes.Add appends, so both trees must be cleared before rebuilding, or every
            ' category would appear twice. If ResetConfig returns False, the trees are left as
            ' they are.
            TreeViewR.Nodes.Clear()
            TreeViewJ.Nodes.Clear()
            CreateTreeView()
        End If
    End Sub

    Private Sub CreateTreeView()
        ' Check boxes are switched on in code, so each node's Checked value set during building is
        ' shown.
        TreeViewR.CheckBoxes = True
        TreeViewJ.CheckBoxes = True

        ' The node is stored in the dictionary as well as added to the tree, so SaveVideoConfig
        ' can find it again by category.
        pdictTabPageR(ECategory.Men) = CreateTreeViewNode(pclsVideoConfig.Settings.Referee.Men)
        pdictTabPageR(ECategory.Men).Text = pclsVideoConfig.Settings.Referee.Men.Title
        TreeViewR.Nodes.Add(pdictTabPageR(ECategory.Men))
        pdictTabPageR(ECategory.Ladies) = CreateTreeViewNode(pclsVideoConfig.Settings.Referee.Ladies)
        pdictTabPageR(ECategory.Ladies).Text = pclsVideoConfig.Settings.Referee.Ladies.Title
        TreeViewR.Nodes.Add(pdictTabPageR(ECategory.Ladies))
        pdictTabPageR(ECategory.Pair) = CreateTreeViewNode(pclsVideoConfig.Settings.Referee.Pairs)
        pdictTabPageR(ECategory.Pair).Text = pclsVideoConfig.Settings.Referee.Pairs.Title
        TreeViewR.Nodes.Add(pdictTabPageR(ECategory.Pair))
        pdictTabPageR(ECategory.IceDance) = CreateTreeViewNode(pclsVideoConfig.Settings.Referee.IceDance)
        pdictTabPageR(ECategory.IceDance).Text = pclsVideoConfig.Settings.Referee.IceDance.Title
        TreeViewR.Nodes.Add(pdictTabPageR(ECategory.IceDance))
        pdictTabPageR(ECategory.SynchronizedSkating) = CreateTreeViewNode(pclsVideoConfig.Settings.Referee.SynchronizedSkating)
        pdictTabPageR(ECategory.SynchronizedSkating).Text = pclsVideoConfig.Settings.Referee.SynchronizedSkating.Title
        TreeViewR.Nodes.Add(pdictTabPageR(ECategory.SynchronizedSkating))

        ' Collapsing leaves only the five category nodes visible until the user expands one.
        TreeViewR.CollapseAll()

        pdictTabPageJ(ECategory.Men) = CreateTreeViewNode(pclsVideoConfig.Settings.Judge.Men)
        pdictTabPageJ(ECategory.Men).Text = pclsVideoConfig.Settings.Judge.Men.Title
        TreeViewJ.Nodes.Add(pdictTabPageJ(ECategory.Men))
        pdictTabPageJ(ECategory.Ladies) = CreateTreeViewNode(pclsVideoConfig.Settings.Judge.Ladies)
        pdictTabPageJ(ECategory.Ladies).Text = pclsVideoConfig.Settings.Judge.Ladies.Title
        TreeViewJ.Nodes.Add(pdictTabPageJ(ECategory.Ladies))
        pdictTabPageJ(ECategory.Pair) = CreateTreeViewNode(pclsVideoConfig.Settings.Judge.Pairs)
        pdictTabPageJ(ECategory.Pair).Text = pclsVideoConfig.Settings.Judge.Pairs.Title
        TreeViewJ.Nodes.Add(pdictTabPageJ(ECategory.Pair))
        pdictTabPageJ(ECategory.IceDance) = CreateTreeViewNode(pclsVideoConfig.Settings.Judge.IceDance)
        pdictTabPageJ(ECategory.IceDance).Text = pclsVideoConfig.Settings.Judge.IceDance.Title
        TreeViewJ.Nodes.Add(pdictTabPageJ(ECategory.IceDance))
        pdictTabPageJ(ECategory.SynchronizedSkating) = CreateTreeViewNode(pclsVideoConfig.Settings.Judge.SynchronizedSkating)
        pdictTabPageJ(ECategory.SynchronizedSkating).Text = pclsVideoConfig.Settings.Judge.SynchronizedSkating.Title
        TreeViewJ.Nodes.Add(pdictTabPageJ(ECategory.SynchronizedSkating))

        TreeViewJ.CollapseAll()
    End Sub

    ''' <summary>
    ''' Builds a parent node whose check reflects VideoController.IsUsed, with seven children in a
    ''' fixed order: play/pause, fast forward, time measuring, time shift, seek bar, touch,
    ''' thumbnail. ReflectInputInVideoConfig reads the children by these same indexes. Reordering
    ''' them here alone would save each check to the wrong option.
    ''' </summary>
    Private Function CreateTreeViewNode(videoConf As VideoConfigOperation) As TreeNode
        Dim vobjNodeParent As New TreeNode
        ' An upper bound of 6 gives seven elements, indexes 0 to 6.
        Dim vobjNodeChild(6) As TreeNode
        Dim vintNodeIndex As Integer

        For vintNodeIndex = 0 To 6
            vobjNodeChild(vintNodeIndex) = New TreeNode
        Next

        vobjNodeParent.Text = videoConf.Title
        vobjNodeParent.Checked = videoConf.VideoController.IsUsed
        vobjNodeChild(0).Text = videoConf.PlayAndPause.Title
        vobjNodeChild(0).Checked = videoConf.PlayAndPause.IsUsed
        vobjNodeChild(1).Text = videoConf.FastForward.Title
        vobjNodeChild(1).Checked = videoConf.FastForward.IsUsed
        vobjNodeChild(2).Text = videoConf.TimeMeasuring.Title
        vobjNodeChild(2).Checked = videoConf.TimeMeasuring.IsUsed
        vobjNodeChild(3).Text = videoConf.TimeShift.Title
        vobjNodeChild(3).Checked = videoConf.TimeShift.IsUsed
        vobjNodeChild(4).Text = videoConf.SeekBar.Title
        vobjNodeChild(4).Checked = videoConf.SeekBar.IsUsed
        vobjNodeChild(5).Text = videoConf.TouchOperation.Title
        vobjNodeChild(5).Checked = videoConf.TouchOperation.IsUsed
        vobjNodeChild(6).Text = videoConf.VideoThumbnail.Title
        vobjNodeChild(6).Checked = videoConf.VideoThumbnail.IsUsed

        ' Children are added in index order, so node.Nodes(n) later matches vobjNodeChild(n).
        vobjNodeParent.Nodes.Add(vobjNodeChild(0))
        vobjNodeParent.Nodes.Add(vobjNodeChild(1))
        vobjNodeParent.Nodes.Add(vobjNodeChild(2))
        vobjNodeParent.Nodes.Add(vobjNodeChild(3))
        vobjNodeParent.Nodes.Add(vobjNodeChild(4))
        vobjNodeParent.Nodes.Add(vobjNodeChild(5))
        vobjNodeParent.Nodes.Add(vobjNodeChild(6))

        Return vobjNodeParent

    End Function

    Private Sub LoadVideoConfig()
        Dim vblnResults As Boolean

        ' Starts from a new instance, so nothing left from an earlier load carries over.
        pclsVideoConfig = New clsVideoConfig
        vblnResults = pclsVideoConfig.LoadConfigFile

        ' If loading fails, the user is told, a default file is created and loading is tried once
        ' more. If the second attempt also fails, only an error message is shown, and the form
        ' goes on to build the trees.
        If vblnResults = False Then
            If MessageBox.Show("ビデオコントローラ設定ファイルが破損しているため設定ファイルを初期化します。",
                               "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = DialogResult.OK Then

                pclsVideoConfig.CreateDefalutConfigFile()
                vblnResults = pclsVideoConfig.LoadConfigFile

                If vblnResults = False Then
                    MessageBox.Show("ビデオコントローラ設定ファイルの初期化に失敗しました。",
                        "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                End If
            End If
        End If

    End Sub

    Private Sub SaveVideoConfig()

        ' Each category node is matched with its settings member through the dictionary key. Every
        ' result is assigned back to the same member it was read from.
        pclsVideoConfig.Settings.Referee.Men = ReflectInputInVideoConfig(pdictTabPageR(ECategory.Men), pclsVideoConfig.Settings.Referee.Men)
        pclsVideoConfig.Settings.Referee.Ladies = ReflectInputInVideoConfig(pdictTabPageR(ECategory.Ladies), pclsVideoConfig.Settings.Referee.Ladies)
        pclsVideoConfig.Settings.Referee.Pairs = ReflectInputInVideoConfig(pdictTabPageR(ECategory.Pair), pclsVideoConfig.Settings.Referee.Pairs)
        pclsVideoConfig.Settings.Referee.IceDance = ReflectInputInVideoConfig(pdictTabPageR(ECategory.IceDance), pclsVideoConfig.Settings.Referee.IceDance)
        pclsVideoConfig.Settings.Referee.SynchronizedSkating = ReflectInputInVideoConfig(pdictTabPageR(ECategory.SynchronizedSkating), pclsVideoConfig.Settings.Referee.SynchronizedSkating)

        pclsVideoConfig.Settings.Judge.Men = ReflectInputInVideoConfig(pdictTabPageJ(ECategory.Men), pclsVideoConfig.Settings.Judge.Men)
        pclsVideoConfig.Settings.Judge.Ladies = ReflectInputInVideoConfig(pdictTabPageJ(ECategory.Ladies), pclsVideoConfig.Settings.Judge.Ladies)
        pclsVideoConfig.Settings.Judge.Pairs = ReflectInputInVideoConfig(pdictTabPageJ(ECategory.Pair), pclsVideoConfig.Settings.Judge.Pairs)
        pclsVideoConfig.Settings.Judge.IceDance = ReflectInputInVideoConfig(pdictTabPageJ(ECategory.IceDance), pclsVideoConfig.Settings.Judge.IceDance)
        pclsVideoConfig.Settings.Judge.SynchronizedSkating = ReflectInputInVideoConfig(pdictTabPageJ(ECategory.SynchronizedSkating), pclsVideoConfig.Settings.Judge.SynchronizedSkating)

        ' The file is written once, after all ten category settings have been updated.
        pclsVideoConfig.SaveConfigFile()

    End Sub

    ''' <summary>
    ''' Copies the seven child checks onto their options by position and returns the updated
    ''' videoConf, which SaveVideoConfig assigns back to the settings.
    ''' </summary>
    Private Function ReflectInputInVideoConfig(node As TreeNode, videoConf As VideoConfigOperation) As VideoConfigOperation

        videoConf.PlayAndPause.IsUsed = node.Nodes(0).Checked
        videoConf.FastForward.IsUsed = node.Nodes(1).Checked
        videoConf.TimeMeasuring.IsUsed = node.Nodes(2).Checked
        videoConf.TimeShift.IsUsed = node.Nodes(3).Checked
        videoConf.SeekBar.IsUsed = node.Nodes(4).Checked
        videoConf.TouchOperation.IsUsed = node.Nodes(5).Checked
        videoConf.VideoThumbnail.IsUsed = node.Nodes(6).Checked
        ' If any child option is checked, the controller is marked as used whatever the parent's
        ' own check. Only when all seven children are unchecked does the parent's check decide.
        ' For example, an unchecked parent with the seek bar checked gives True, and a checked
        ' parent with no children checked also gives True.
        If videoConf.PlayAndPause.IsUsed Or
            videoConf.FastForward.IsUsed Or
            videoConf.TimeMeasuring.IsUsed Or
            videoConf.TimeShift.IsUsed Or
            videoConf.SeekBar.IsUsed Or
            videoConf.TouchOperation.IsUsed Or
            videoConf.VideoThumbnail.IsUsed Then

            videoConf.VideoController.IsUsed = True
        Else
            ' All seven children are unchecked here, so the parent node's check alone sets whether
            ' the controller is used.
            videoConf.VideoController.IsUsed = node.Checked
        End If

        Return videoConf
    End Function

End Class
