''' <summary>
''' Holds the category, segment, judge and skater details and derives from them a five-character
''' code that tags commands. Setting Category, Segment or Order rebuilds the code, so it stays in
''' step with those three values whatever order they are set in. AddCmdIdentificationCode appends
''' the code to an outgoing command, and CheckCmdIdentificationCode compares the last field of a
''' received command against it. Message keeps the latest problem text from either step, and
''' IsIntegrity shows whether all three parts were present at the last rebuild.
''' </summary>
Public Class clsInitRS
    Private _Category As String = ""
    Private _CategoryChar As String = ""
    Private _CategoryName As String = ""
    Private _Segment As String = ""
    Private _SegmentName As String = ""
    Private _JudgeFunction As String = ""
    Private _JudgeName As String = ""
    Private _JudgeClub As String = ""
    Private _Skater As String = ""
    Private _Order As String = ""
    Private _IdentificationCode As String = "" ' ユニークコード(カテゴリーコード(2)+Segment(1)+滑走順(2))

    Public Property Category As String
        Get
            Return _Category
        End Get
        Set(value As String)
            _Category = value
            ' Rebuilds the code on each change; while Segment or Order is still empty, the stored
            ' code is partial and IsIntegrity is False.
            SetIdentificationCode()
        End Set
    End Property

    Public Property CategoryChar As String
        Get
            Return _CategoryChar
        End Get
        Set(value As String)
            _CategoryChar = value
        End Set
    End Property

    Public Property CategoryName As String
        Get
            Return _CategoryName
        End Get
        Set(value As String)
            _CategoryName = value
        End Set
    End Property

    Public Property Segment As String
        Get
            Return _Segment
        End Get
        Set(value As String)
            _Segment = value
            SetIdentificationCode()
        End Set
    End Property

    Public Property SegmentName As String
        Get
            Return _SegmentName
        End Get
        Set(value As String)
            _SegmentName = value
        End Set
    End Property

    Public ReadOnly Property JudgeInfo As String
        Get
            ' Example: function "Judge 1", name "Name" and club "ABC" give "Judge 1   Name
            ' (ABC)"; an empty club drops the bracketed part.
            Dim str As String = JudgeFunction & "   " & JudgeName
            If (JudgeClub <> "") Then
                str = str & "   " & "(" & JudgeClub & ")"
            End If

            Return str
        End Get
    End Property

    Public Property JudgeFunction As String
        Get
            Return _JudgeFunction
        End Get
        Set(value As String)
            _JudgeFunction = value
        End Set
    End Property

    Public Property JudgeName As String
        Get
            Return _JudgeName
        End Get
        Set(value As String)
            _JudgeName = value
        End Set
    End Property

    Public Property JudgeClub As String
        Get
            Return _JudgeClub
        End Get
        Set(value As String)
            _JudgeClub = value
        End Set
    End Property

    Public Property Skater As String
        Get
            Return _Skater
        End Get
        Set(value As String)
            _Skater = value
        End Set
    End Property

    Public Property Order As String
        Get
            Return _Order
        End Get
        Set(value As String)
            _Order = value
            SetIdentificationCode()
        End Set
    End Property

    Public Property IdentificationCode As String
        Get
            Return _IdentificationCode
        End Get
        Set(value As String)
            _IdentificationCode = value
        End Set
    End Property

    Public Property IdentificationCodeUpdated As DateTime = DateTime.MinValue
    Public Property JudgeUpdated As DateTime = DateTime.MinValue
    Public Property SkaterUpdated As DateTime = DateTime.MinValue
    Public Property Message As String = ""
    Public Property IsIntegrity As Boolean = False

    ' -------------------------------------------------------------------------
    ' 機能      : コマンドにユニークコードが付与されているか確認する。
    ' 返り値    : True/False(ユニークコードがあればTrue)
    ' -------------------------------------------------------------------------
    Public Function CheckCmdIdentificationCode(cmd() As String) As Boolean
        ' Expects the code as the last field of the command, the same place
        ' AddCmdIdentificationCode puts it.
        Dim uniqueCode As String = ""

        If (cmd Is Nothing) Then
            Message = "コマンドのユニークコードが不明です" & "(" & Me.IdentificationCode & ":" & "none" & ")" & "。"

            Return False
        End If

        uniqueCode = Trim(cmd.Last)
        ' A command without a code is accepted, though Message still records that it had none.
        If (uniqueCode = "") Then
            ' ユニークコード無し。
            Message = "コマンドのユニークコードがありません" & "(" & Me.IdentificationCode & ":" & uniqueCode & ")" & "。"

            Return True
        End If
        ' A well-formed code is five characters, such as "01S03"; other lengths fail without being
        ' compared.
        If (uniqueCode.Length <> 5) Then
            ' ユニークコードの桁数が異なる。
            Message = "コマンドのユニークコードが形式外です" & "(" & Me.IdentificationCode & ":" & uniqueCode & ")" & "。"

            Return False
        End If

        If (uniqueCode = Me.IdentificationCode) Then
            Return True
        Else
            Message = "ユニークコードが不一致です" & "(" & Me.IdentificationCode & ":" & uniqueCode & ")" & "。"

            Return False
        End If
    End Function

    ' -------------------------------------------------------------------------
    ' 機能      : コマンドにユニークコードを付加する。
    ' -------------------------------------------------------------------------
    Public Function AddCmdIdentificationCode(cmd As String) As String
        ' Example: "START" with code "01S03" gives "START:01S03"; with an empty code the result
        ' ends in a bare colon.
        Return cmd & ":" & Me.IdentificationCode
    End Function

    ' -------------------------------------------------------------------------
    ' 機能      : コマンドに付加するユニークコードを組み立てる。
    ' -------------------------------------------------------------------------
    Private Sub SetIdentificationCode()
        ' Checks each part separately, so every missing part is detected, but Message keeps only
        ' the text of the last one found.
        Dim isError As Boolean = False
        Dim strIdentificationCode As String = ""

        ' The category is left-padded to two characters and cut to its last two: "5" becomes "05",
        ' and "123" becomes "23".
        If (Category.Length = 0) Then
            strIdentificationCode = ""
            isError = True
            Message = "カテゴリーコードが不正です" & "(" & Category & ")" & "。"
        Else
            ' 先頭2桁にする。
            strIdentificationCode = Strings.Right("0" & Me.Category, 2)
        End If

        If (Me.Segment.Length = 0) Then
            isError = True
            Message = "セグメントコードが不正です" & "(" & Me.Segment & ")" & "。"
        Else
            ' The segment is appended as it is, with no padding or length check.
            strIdentificationCode &= Me.Segment
        End If

        ' The order is padded like the category, so "7" becomes "07"; Category "5", Segment "S"
        ' and Order "7" give "05S07".
        If (Me.Order.Length = 0) Then
            isError = True
            Message = "滑走順コードが不正です" & "(" & Me.Order & ")" & "。"
        Else
            ' 先頭2桁にする。
            strIdentificationCode &= If(Me.Order.Length = 0, "", Strings.Right("0" & Me.Order, 2))
        End If

        ' Message is not cleared on success, so it may still hold an earlier error after
        ' IsIntegrity turns True.
        Me.IsIntegrity = Not isError
        If (strIdentificationCode <> Me.IdentificationCode) Then
            Me.IdentificationCode = strIdentificationCode
        End If
    End Sub

    ' -------------------------------------------------------------------------
    ' 機能      : InitialInfoに表示する滑走順およびスケーター名を取得する。
    ' -------------------------------------------------------------------------
    Public Function GetInitialInfoText() As String
        ' With every field empty, the text is only spaces and a period, which the check below
        ' turns into an empty string.
        Dim text As String = Me.CategoryName & "  " & Me.SegmentName & "    " & Me.Order & ".  " & Me.Skater

        If (text.Trim = ".") Then
            text = ""
        End If

        Return text
    End Function
End Class
