' Holds the program's shared settings and buffers, and provides logging and TCP receive helpers.
' TcpCueingProc splits incoming text into CRLF-terminated records and stores them in the TcpCue
' ring buffer. It carries any incomplete tail over in gstrRecv to the next call. WriteAppLog
' appends timestamped lines to a daily file under gstrLogFolder, while WriteSocketLog appends raw
' received text to an hourly file with its line breaks made visible. The screen scale factors
' declared here are read by GetPosition and GetSize in Module2 to convert layout coordinates.
Option Explicit On
Imports FX2SPG.Module1
Imports FX2SPG.Module2

' ﾓｼﾞｭｰﾙ変数
Module Module1
    Public LAYOUT_FILE As String = "c:/FX2Spg/Spg2Layout_kyoto.ini"
    Public LAYOUT_FILE_COMNET As String = "c:/FX2Spg/Spg2Layout_1920_BB.ini" ' ｺﾑnet中継用ｲﾝｽﾄｰﾙ時のレイアウトファイル
    ''' <summary>
    ''' Both start as "none", the same text IniReadStr returns when a key is absent.
    ''' </summary>
    Public gstrScreenForceWidth As String = "none"
    Public gstrScreenForceHeight As String = "none"
    Public gbolComnetMode As Boolean = False
    ''' <summary>
    ''' Both arrays have 302 slots, indexes 0 through 301, the same size as TcpCue.
    ''' </summary>
    Public EventCue(0 To 301) As String
    Public EventData(0 To 301) As String
    Public gstrWttTeamRank As String

    ' ｾｸﾞﾒﾝﾄｺｰﾄﾞ
    '    6:  Results
    '   10:  Head to Head
    '   11:  ﾁｰﾑ総合
    '   21:  ｼｮｰﾄﾌﾟﾛｸﾞﾗﾑ
    '   22:  ﾌﾘｰｽｹｰﾃｨﾝｸﾞ
    Public gstrMyFunction As String = "SPG"         ' ｼｽﾃﾑ機能
    Public gstrLang As String
    Public gstrSharedFolder As String               ' 共有ﾌｫﾙﾀﾞ
    Public gstrIP1 As String                        ' ｺﾝﾋﾟｭｰﾀｰ名＆IPｱﾄﾞﾚｽ(1)
    Public gstrIP2 As String                        ' ｺﾝﾋﾟｭｰﾀｰ名＆IPｱﾄﾞﾚｽ(2)
    Public gstrCsPort As String                     ' 通信ﾎﾟｰﾄ
    Public gstrPhotosFolder As String        ' 人物CGﾌｫﾙﾀﾞ
    Public gstrFlagsFolder As String         ' 国旗CGﾌｫﾙﾀﾞ
    Public gstrKenkiFolder As String         ' 検疫CGﾌｫﾙﾀﾞ
    Public gstrMainGraphic As String = ""             ' 使用中の表示装置メイン
    Public gstrSubGraphic As String = ""         ' 使用中の表示装置サブ（ダメのときサブグラフィック）

    Public gstrBaseColor As String
    Public gstrScreenTop As String
    Public gstrScreenLeft As String
    Public gstrDelaySec As String
    ''' <summary>
    ''' GetPosition and GetSize multiply by these factors. As Doubles they start at 0, so every
    ''' scaled coordinate is 0 until they are assigned.
    ''' </summary>
    Public gdblScreenForceFactorX As Double
    Public gdblScreenForceFactorY As Double
    Public gdblScreenForceFactor As Double

    ' TcpCueing用
    Public TcpCueWriteCt As Long
    Public TcpCueReadCt As Long
    ''' <summary>
    ''' TcpCueWriteCt is the last slot written. TcpCueingProc advances it before each write and
    ''' wraps it from TcpCueMax back to 1, so that method fills only slots 1 through 300 of TcpCue
    ''' and never writes slots 0 and 301.
    ''' </summary>
    Public Const TcpCueMax As Long = 300
    Public TcpCue(0 To (TcpCueMax + 1)) As String
    ''' <summary>
    ''' Incomplete tail of the received stream, meaning the text after the last CRLF, kept until the
    ''' next chunk arrives.
    ''' </summary>
    Public gstrRecv As String
    ''' <summary>
    ''' Set True while TcpCueingProc is splitting records and False once it finishes.
    ''' </summary>
    Public TcpCueingBusy As Boolean

    Public EventWriteCt As Long
    Public EventReadCt As Long

    Public gstrTimer As String
    Public FontAlfa As String                                   ' Roman文字のﾌｫﾝﾄ
    Public FontKanji As String                                  ' 漢字のﾌｫﾝﾄ

    Public gstrCompetitionType As String    ' FX:ﾌｨｷﾞｭｱ / SB:ｽﾉｰﾎﾞｰﾄﾞ
    Public gstrCompName1 As String          ' 大会名
    Public gstrCompName2 As String          ' 大会名
    Public gstrClubName1 As String          ' 地名 
    Public gstrClubName2 As String          ' 地名

    Public gstrOrder As String      ' 滑走順
    Public gstrCategory As String
    Public gdatCategoryTime As DateTime
    Public gintCurrentMax As Integer    ' 滑走順合計
    Public gintCurrentPos As Integer    ' 現在の滑走順

    ''' <summary>
    ''' Eleven entries, indexes 0 through 10.
    ''' </summary>
    Public gstrSegmentReplace(0 To 10) As String

    Public gstrCoach As String
    Public gstrChoreographer3 As String
    Public gstrChoreographer5 As String
    Public gstrMusic3 As String
    Public gstrMusic5 As String
    Public gstrUsingNationalFlag As String = "no"
    Public gstrUsingPhoto As String = "no"
    Public gstrUsingKenki As String = "no"
    Public gstrCoachTitle As String = "Coach"
    Public gstrChoreographerTitle As String = "Choreographer"
    '
    '   ｾｸﾞﾒﾝﾄ名称の置き換え
    '   Results                           --> Results
    '   Head to Head                      --> Head to Head
    '   1 JUNIOR MEN'S SHORT PROGRAM      --> Short Program
    '   2 JUNIOR MEN'S SHORT DANCE        --> Short Dance
    '   2 JUNIOR MEN'S FREE SKATING       --> Free Skating
    '   TEAM SEASON BEST                  --> Highest Total Techinical Elements 
    '   COMBINED TECHNICAL RESULTS        --> Highest Total Element Score
    '   COMBINED PLAYERS' SCORE BOARD     --> Highest Total Program Component
    '   COMBINED EVENT SEASON BEST        --> Highest Total Segment Score
    '   COMBINED EVENT                    --> Combined Total
    '   FINAL RESULTS                     --> Results
    '----------
    '   TEAM                              --> Coach
    '   CHOREOGRAPHER SHORT DANCE         --> Choreographer Short Dance
    '   CHOREOGRAPHER SEGMENT              --> Choreographer Segment

    Public gintSegmentCode As Integer       ' セグメントコード

    Public gbolScreenCapture As Boolean = False

    Public gbolScreenClose As Boolean

    Public gintAliveTimer As Single         ' ALIVEﾀｲﾏｰ

    Public gcolStatusColor As Color
    Public gstrStatusText As String

    Public gstrUserMode As String

    Public gstrWriteLog As String

    Public gstrLogFolder As String = "c:/FX2SPG/Logs"

    ''' <summary>
    ''' Six entries each, indexes 0 through 5.
    ''' </summary>
    Public gstrSeasonBest(0 To 5) As String
    Public gstrPersonalBest(0 To 5) As String
    Public gstrPersonalScore(0 To 5) As String
    Public gstrPersonalTotal(0 To 5) As String
    Public gstrPersonalRank(0 To 5) As String
    ''' <summary>
    ''' 101 rows by 11 columns, indexes 0 through 100 and 0 through 10.
    ''' </summary>
    Public gstrResults(0 To 100, 0 To 10) As String

    '====================================================.........
    '        ﾛｸﾞﾌｧｲﾙへの書き込み
    '====================================================*********
    Public Sub WriteAppLog(ByVal strLog As String)

        ' The date string names both the folder and the file, so each day starts a new folder and
        ' a new file.
        Dim strFolder As String = Now().ToString("yyyy-MM-dd")

        ' Errors creating the folder are ignored. If the folder does not exist, opening the
        ' FileStream below throws to the caller instead.
        Try
            System.IO.Directory.CreateDirectory(gstrLogFolder & "/" & strFolder)
        Catch ex As Exception
        End Try

        Dim strFile As String = gstrLogFolder & "/" & strFolder & "/FX2VC_" & Now().ToString("yyyy-MM-dd") & ".txt"
        ' Append mode creates the file if it is missing and writes at its end. FileShare.ReadWrite
        ' lets other handles read or write the same file while it is open.
        Dim fs As New System.IO.FileStream(strFile, _
             System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))
            ' Each line is the time to milliseconds, a comma, then the message, for example
            ' 14:03:07.250,started.
            sw.WriteLine(Now().ToString("HH:mm:ss.fff") & "," & strLog)
            sw.Flush()
        Finally
            If sw IsNot Nothing Then
                sw.Close()
                sw.Dispose()
            End If
            If fs IsNot Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try

    End Sub

    '============================================================
    ' ｹｰﾌﾞﾙから受信した内容を編集
    ' CueDataの形式
    'Cue.Speaker_value	A	   ｽﾋﾟｰｶｰ名(A/B)  
    'Cue.segmentType_value	FS1	   ｾｸﾞﾒﾝﾄ種別  
    'Cue.SegmentCode_value	61	   ｾｸﾞﾒﾝﾄをあらわす2桁の数字  
    'Cue.SegmentName_value	JUNIOR LADIES' SHORT PROGRAM	   ｾｸﾞﾒﾝﾄの名称
    'Cue.sectionOrderTitle_value	SP21 - ROUND 2	   ｾｸｼｮﾝ種別
    'Cue.AthleteID_value	   戦手識別ID
    'Cue.AthleteFirstName_value	   戦手名(Firstname)
    'Cue.AthleteLastName_value	   戦手名(Lastname)
    'Cue.AthleteCountry_value	JPN	   戦手の所属国(国名(3文字))
    'Cue.AthleteClub_value	Nagoya	   戦手の所属地(Nagoya)
    'Cue.AthleteOrder_value	4	   ｸﾗｽ内の戦手の順番(cue専用？)
    'Cue.AthleteOrderMax_value	8	   ｸﾗｽ内の戦手の数(cue専用？)
    'Cue.channel_value	FROZEN		
    Public Sub TcpCueingProc(ByVal tcpstr As String)

        ' 受信完了が出来ていない場合は、直前の受信内容を保存しておく
        TcpCueingBusy = True

        Dim idx1 As Integer
        Dim idx2 As Integer
        ' Prepending the tail kept from the previous call rejoins a record that was split across
        ' two receives.
        Dim strAllRecv As String = gstrRecv & tcpstr
        idx1 = 1
        Do
            ' ﾃﾞｰﾀ終了を探す
            idx2 = InStr(idx1, strAllRecv, vbCrLf)
            If idx2 = 0 Then
                ' 終わりが見つからなかったら、今回受信した分をいったん保存して、ﾙｰﾌﾟを抜ける
                gstrRecv = Mid(strAllRecv, idx1)
                If gstrRecv <> "" Then
                    Debug.Write("********Remain=[" & gstrRecv & "]" & vbCrLf)
                End If
                Exit Do
            Else
                ' ﾃﾞｰﾀが見つかった、ﾃﾞｰﾀ保存へ
                TcpCueWriteCt = TcpCueWriteCt + 1
                ' Slots start at 1 and wrap after TcpCueMax, so once 300 records have been stored
                ' the oldest slot is overwritten.
                If TcpCueWriteCt > TcpCueMax Then
                    TcpCueWriteCt = 1
                End If
                ' The CRLF itself is not stored, and two consecutive CRLFs store an empty record.
                TcpCue(TcpCueWriteCt) = Mid(strAllRecv, idx1, idx2 - idx1)
                ' ﾃﾞｰﾀ保存先のｲﾝﾃﾞｯｸｽをｱｯﾌﾟして終わり位置の次へ
                idx1 = idx2 + 2
            End If
        Loop

        ' 受信完了の設定(処理時間が長い場合があるので、受信完了を遅らせる)
        TcpCueingBusy = False

    End Sub

    ' 受信ｼﾞｪｿﾝデータ ログ出力
    Public Sub WriteSocketLog(ByVal strLog As String)

        Dim strFile As String = ""
        ' One file per hour, named by date and hour, in a fixed folder that this method does not
        ' create.
        strFile = "c:/FX2Spg/Exe/Logs/" & Now().ToString("yyyy-MM-dd_HH") & "_SPG_Recv.txt"

        Dim fs As New System.IO.FileStream(strFile, _
             System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("UTF-8"))
            ' CR and LF become visible markers, so each received block stays on one log line and
            ' its original line endings can still be seen.
            strLog = Replace(strLog, vbCr, "[CR]")
            strLog = Replace(strLog, vbLf, "[LF]")
            sw.WriteLine(Now().ToString("HH:mm:ss.fff") & "," & strLog)
            sw.Flush()
        Finally
            If sw IsNot Nothing Then
                sw.Close()
                sw.Dispose()
            End If
            If fs IsNot Nothing Then
                fs.Close()
                fs.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Every tab in strSrc becomes a colon, so "A"+tab+"B" is returned as "A:B".
    ''' </summary>
    Public Function ConvTab2Colon(ByVal strSrc As String) As String

        ConvTab2Colon = Replace(strSrc, vbTab, ":")

    End Function

End Module
