' Reduces an element code string to a short base code, tests whether it carries a trailing S
' marker, and lets a form hide and re-show tab pages of a TabControl. StripDance handles codes
' that contain "kp" by cutting or cleaning the string itself. Otherwise it scans a fixed, ordered
' list of case-sensitive substrings and returns the first match, or an empty string. ExistS uses
' its own ordered branches, and the first family that matches decides the answer. TabPageManager
' records the control's pages once and rebuilds the TabPages collection from that record whenever
' a page's visibility flag changes.
Imports System.Runtime.CompilerServices

Partial Public Class frmMainDance
    Inherits Form

    ''' <summary>
    ''' Returns the base code of an element. Elements containing "kp" return early with their own
    ''' text trimmed or cleaned, and all others fall through to the substring table below.
    ''' </summary>
    Public Function StripDance(strElement As String) As String
        Dim strSx As String() = {"Cosp", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
        Dim strkp As String = ""
        Dim ik As Integer
        ik = strElement.IndexOf("+kp")
        ' When "+kp" is present, the result is everything before it. Unless the element contains
        ' "FS" or "TTF", every uppercase S is removed first.
        If ik >= 0 Then
            '花様に+keyPart
            If strElement.IndexOf("FS") < 0 And strElement.IndexOf("TTF") < 0 Then
                '前進あり
                strElement = strElement.Replace("S", "")
                ' Removing S characters can move "+kp" to the left, so the index must be read
                ' again before cutting.
                ik = strElement.IndexOf("+kp")
            End If
            ' Cuts at the "+kp" position, so "1FSB+kpYY" (which contains "FS" and keeps its S
            ' characters) yields "1FSB".
            strElement = strElement.Substring(0, ik)
            strkp = strElement.Substring(ik)
            Return strElement
        Else
            ' Without "+kp", any other "kp" occurrence returns the whole element with every
            ' uppercase S removed, rather than a matched code.
            ik = strElement.IndexOf("kp")
            If ik >= 0 Then
                '花様は-+または単kpの場合
                strElement = strElement.Replace("S", "")
                strkp = strElement.Substring(ik)
                Return strElement
            End If
        End If

        ' Reaching here means the element contains no "kp", so strkp is still empty. Checks run in
        ' order and IndexOf matches anywhere, so longer codes come before their prefixes: "CoSp"
        ' and "ChSp" before "Sp", and "SqTwL4" before "SqTwL". Otherwise "SqTwL4" would be
        ' reported as "SqTwL".
        If strElement.IndexOf("CoSp") >= 0 Then Return "CoSp"
        If strElement.IndexOf("ChSp") >= 0 Then Return "ChSp"
        If strElement.IndexOf("Sp") >= 0 Then Return "Sp"

        If strElement.IndexOf("SqTwL4") >= 0 Then Return "SqTwL4"
        If strElement.IndexOf("SqTwL3") >= 0 Then Return "SqTwL3"
        If strElement.IndexOf("SqTwL2") >= 0 Then Return "SqTwL2"
        If strElement.IndexOf("SqTwL1") >= 0 Then Return "SqTwL1"
        If strElement.IndexOf("SqTwLB") >= 0 Then Return "SqTwLB"
        If strElement.IndexOf("SqTwL") >= 0 Then Return "SqTwL"

        If strElement.IndexOf("SqTwM4") >= 0 Then Return "SqTwM4"
        If strElement.IndexOf("SqTwM3") >= 0 Then Return "SqTwM3"
        If strElement.IndexOf("SqTwM2") >= 0 Then Return "SqTwM2"
        If strElement.IndexOf("SqTwM1") >= 0 Then Return "SqTwM1"
        If strElement.IndexOf("SqTwMB") >= 0 Then Return "SqTwMB"
        If strElement.IndexOf("SqTwM") >= 0 Then Return "SqTwM"

        If strElement.IndexOf("SyTwL4") >= 0 Then Return "SyTwL4"
        If strElement.IndexOf("SyTwL3") >= 0 Then Return "SyTwL3"
        If strElement.IndexOf("SyTwL2") >= 0 Then Return "SyTwL2"
        If strElement.IndexOf("SyTwL1") >= 0 Then Return "SyTwL1"
        If strElement.IndexOf("SyTwLB") >= 0 Then Return "SyTwLB"
        If strElement.IndexOf("SyTwL") >= 0 Then Return "SyTwL"

        If strElement.IndexOf("SyTwM4") >= 0 Then Return "SyTwM4"
        If strElement.IndexOf("SyTwM3") >= 0 Then Return "SyTwM3"
        If strElement.IndexOf("SyTwM2") >= 0 Then Return "SyTwM2"
        If strElement.IndexOf("SyTwM1") >= 0 Then Return "SyTwM1"
        If strElement.IndexOf("SyTwMB") >= 0 Then Return "SyTwMB"
        If strElement.IndexOf("SyTwM") >= 0 Then Return "SyTwM"

        If strElement.IndexOf("StaLi") >= 0 Then Return "StaLi"
        If strElement.IndexOf("SlLi") >= 0 Then Return "SlLi"
        If strElement.IndexOf("CuLi") >= 0 Then Return "CuLi"
        If strElement.IndexOf("RoLi") >= 0 Then Return "RoLi"

        If strElement.IndexOf("MiSt") >= 0 Then Return "MiSt"
        If strElement.IndexOf("DiSt") >= 0 Then Return "DiSt"
        If strElement.IndexOf("CiSt") >= 0 Then Return "CiSt"
        If strElement.IndexOf("SeSt") >= 0 Then Return "SeSt"
        If strElement.IndexOf("OFSt") >= 0 Then Return "OFSt"

        If strElement.IndexOf("PStL4") >= 0 Then Return "PStL4"
        If strElement.IndexOf("PStL3") >= 0 Then Return "PStL3"
        If strElement.IndexOf("PStL2") >= 0 Then Return "PStL2"
        If strElement.IndexOf("PStL1") >= 0 Then Return "PStL1"
        If strElement.IndexOf("PStLB") >= 0 Then Return "PStLB"
        If strElement.IndexOf("PStL") >= 0 Then Return "PStL"

        If strElement.IndexOf("PStM4") >= 0 Then Return "PStM4"
        If strElement.IndexOf("PStM3") >= 0 Then Return "PStM3"
        If strElement.IndexOf("PStM2") >= 0 Then Return "PStM2"
        If strElement.IndexOf("PStM1") >= 0 Then Return "PStM1"
        If strElement.IndexOf("PStMB") >= 0 Then Return "PStMB"
        If strElement.IndexOf("PStM") >= 0 Then Return "PStM"

        If strElement.IndexOf("PSt4") >= 0 Then Return "PSt4"
        If strElement.IndexOf("PSt3") >= 0 Then Return "PSt3"
        If strElement.IndexOf("PSt2") >= 0 Then Return "PSt2"
        If strElement.IndexOf("PSt1") >= 0 Then Return "PSt1"
        If strElement.IndexOf("PStB") >= 0 Then Return "PStB"
        If strElement.IndexOf("PSt") >= 0 Then Return "PSt"

        ' strkp is empty on this path, so these codes come back without a suffix.
        If strElement.IndexOf("1TR") >= 0 Then Return "1TR" & strkp
        If strElement.IndexOf("2TR") >= 0 Then Return "2TR" & strkp

        If strElement.IndexOf("1FS4") >= 0 Then Return "1FS4" & strkp
        If strElement.IndexOf("1FS3") >= 0 Then Return "1FS3" & strkp
        If strElement.IndexOf("1FS2") >= 0 Then Return "1FS2" & strkp
        If strElement.IndexOf("1FS1") >= 0 Then Return "1FS1" & strkp
        If strElement.IndexOf("1FSB") >= 0 Then Return "1FSB" & strkp
        If strElement.IndexOf("1FS") >= 0 Then Return "1FS" & strkp

        If strElement.IndexOf("1TTF4") >= 0 Then Return "1TTF4" & strkp
        If strElement.IndexOf("1TTF3") >= 0 Then Return "1TTF3" & strkp
        If strElement.IndexOf("1TTF2") >= 0 Then Return "1TTF2" & strkp
        If strElement.IndexOf("1TTF1") >= 0 Then Return "1TTF1" & strkp
        If strElement.IndexOf("1TTFB") >= 0 Then Return "1TTFB" & strkp
        If strElement.IndexOf("1TTF") >= 0 Then Return "1TTF" & strkp

        If strElement.IndexOf("2TTF4") >= 0 Then Return "2TTF4" & strkp
        If strElement.IndexOf("2TTF3") >= 0 Then Return "2TTF3" & strkp
        If strElement.IndexOf("2TTF2") >= 0 Then Return "2TTF2" & strkp
        If strElement.IndexOf("2TTF1") >= 0 Then Return "2TTF1" & strkp
        If strElement.IndexOf("2TTFB") >= 0 Then Return "2TTFB" & strkp
        If strElement.IndexOf("2TTF") >= 0 Then Return "2TTF" & strkp

        If strElement.IndexOf("ChLi") >= 0 Then Return "ChLi"
        If strElement.IndexOf("ChTw") >= 0 Then Return "ChTw"

        If strElement.IndexOf("ChSl") >= 0 Then Return "ChSl"

        If strElement.IndexOf("ChSt") >= 0 Then Return "ChSt"


        ' No listed code occurs in the element; an empty element also ends here.
        Return ""
    End Function

    ''' <summary>
    ''' Reports whether the element carries a trailing S marker. The first branch whose family
    ''' matches decides, so a "kp" element that also contains "TTF" is judged only by its last
    ''' character.
    ''' </summary>
    Private Function ExistS(strElement As String) As Boolean
        Dim xPart As String()

        Dim ex As Boolean = False
        If (strElement.IndexOf("kp") >= 0) Then
            xPart = Split(strElement, "+")
            If strElement.EndsWith("S") Then ex = True
            Return ex
        ElseIf (strElement.IndexOf("TTF") >= 0) Then
            ' Each "+"-joined part is checked: "2TTF3S+2TTF2" splits into "2TTF3S" and "2TTF2",
            ' and the first part ends in S, so the result is True.
            xPart = Split(strElement, "+")
            For i = 0 To xPart.Length - 1
                If xPart(i).EndsWith("S") Then ex = True
            Next
            Return ex
        ElseIf (strElement.IndexOf("1FS") >= 0) Then
            ' Every "1FS" is deleted first so the S inside the code itself does not count.
            ' "1FS3+1FS2S" becomes "3+2S", where only "2S" ends in S; a bare "1FS" becomes empty
            ' and gives False.
            strElement = Replace(strElement, "1FS", "")
            xPart = Split(strElement, "+")
            For i = 0 To xPart.Length - 1
                If xPart(i).EndsWith("S") Then ex = True
            Next
            Return ex
        ElseIf strElement.IndexOf("Tw") >= 0 Then
            ' Any code containing "Tw", including SqTw and SyTw ones, is decided here by the last
            ' character of the whole string.
            If strElement.EndsWith("S") Then ex = True
            Return ex
        End If
        ' Reached only when none of "kp", "TTF", "1FS" or "Tw" occur.
        If strElement.IndexOf("PSt") >= 0 And strElement.EndsWith("S") Then Return True
        If strElement.IndexOf("SqTw") >= 0 And strElement.EndsWith("S") Then Return True
        If strElement.IndexOf("SyTw") >= 0 And strElement.EndsWith("S") Then Return True

        Return False
    End Function

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub

    ''' <summary>
    ''' Hides and re-shows pages of one TabControl by removing and re-adding them, keeping each
    ''' page's original position.
    ''' </summary>
    Class TabPageManager

        ''' <summary>
        ''' One entry per page in the order found at construction. Indexes passed to
        ''' ChangeTabPageVisible refer to this order, not to the control's current TabPages.
        ''' </summary>
        Private _tabPageInfos() As TabPageInfo = Nothing
        Private _tabControl As TabControl = Nothing
        ''' <summary>
        ''' Must be created while every page is still on the control, since only the pages present
        ''' now are recorded, all marked visible.
        ''' </summary>
        Sub New(crl As TabControl)
            _tabControl = crl
            ReDim _tabPageInfos(_tabControl.TabPages.Count - 1)
            Dim i As Integer
            For i = 0 To _tabControl.TabPages.Count - 1
                _tabPageInfos(i) = New TabPageInfo(_tabControl.TabPages(i), True)
            Next
        End Sub

        ''' <summary>
        ''' Sets the flag for the page at the recorded index and rebuilds the tab strip. An index
        ''' outside the record raises an exception.
        ''' </summary>
        Public Sub ChangeTabPageVisible(index As Integer, v As Boolean)
            ' An unchanged flag skips the rebuild, avoiding a needless clear and re-add.
            If _tabPageInfos(index).Visible = v Then
                Return
            End If

            _tabPageInfos(index).Visible = v

            ' Layout is suspended so the clear and re-adds are laid out once at ResumeLayout.
            _tabControl.SuspendLayout()

            ' Pages leave the control but stay referenced in _tabPageInfos, so they can be added
            ' back later.
            _tabControl.TabPages.Clear()

            ' Re-adding in recorded order puts a shown page back in its original slot. With pages
            ' A, B, C and B hidden, showing B again yields A, B, C rather than A, C, B.
            For i = 0 To _tabPageInfos.Length - 1
                If _tabPageInfos(i).Visible Then
                    _tabControl.TabPages.Add(_tabPageInfos(i).TabPage)
                End If
            Next
            _tabControl.ResumeLayout()

        End Sub

        ''' <summary>
        ''' Pairs a page with its visibility flag.
        ''' </summary>
        Private Class TabPageInfo
            Public TabPage As TabPage
            Public Visible As Boolean

            Public Sub New(page As TabPage, v As Boolean)
                Me.TabPage = page
                Me.Visible = v
            End Sub

        End Class

    End Class
End Class
