' Keeps the video feature switches for each role and skating category in VideoConfig.xml beside
' the application, and exposes them through Settings. LoadConfigFile writes the embedded default
' XML when the file is absent, then parses the Function, Category and Operation elements into the
' VideoConfigFunction tree. SaveConfigFile reloads the file and rewrites only the value attributes
' of Operation elements that already exist, so the rest of the file's layout survives. A
' successful load must come before a save, because saving finds each category through the Title
' that loading stored.
Imports System.IO
Imports System.Xml
Imports System.Xml.Linq


Public Class clsVideoConfig

    ''' <summary>
    ''' Referee and Judge start as Nothing and are filled only by LoadConfigFile; a failed load
    ''' leaves the previous tree in place.
    ''' </summary>
    Public Property Settings As New VideoConfigFunction
    Private pConfigFileSrc As String = Path.Combine(GetAppPath, "VideoConfig.xml")

    ''' <summary>
    ''' Any exception from writing the default or from parsing gives False, and Settings is then not
    ''' replaced. The result of CreateDefalutConfigFile is ignored here: if that write fails, the
    ''' load that follows throws and the method still returns False.
    ''' </summary>
    Public Function LoadConfigFile() As Boolean
        Try
            If Not File.Exists(pConfigFileSrc) Then
                ' 初期値を読み込む
                CreateDefalutConfigFile()
            End If

            Settings = AnalizeXml()

        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Exceptions from loading or saving are not caught here and reach the caller. Each call pushes
    ''' one category's switches into its Category element, ten calls in all: five categories for
    ''' each of the two roles.
    ''' </summary>
    Public Function SaveConfigFile() As Boolean
        Dim xdoc As XDocument = XDocument.Load(pConfigFileSrc)

        ' ファイルに記載されている値により、設定値を修正する
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Referee), Settings.Referee.Men)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Referee), Settings.Referee.Ladies)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Referee), Settings.Referee.Pairs)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Referee), Settings.Referee.IceDance)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Referee), Settings.Referee.SynchronizedSkating)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Judge), Settings.Judge.Men)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Judge), Settings.Judge.Ladies)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Judge), Settings.Judge.Pairs)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Judge), Settings.Judge.IceDance)
        xdoc = EditCategoryXdocument(xdoc, NameOf(Settings.Judge), Settings.Judge.SynchronizedSkating)

        xdoc.Save(pConfigFileSrc)

        Return True
    End Function

    ''' <summary>
    ''' AndAlso stops at the first step that fails. A failed delete leaves the existing file and
    ''' Settings untouched, and a failed write skips the reload.
    ''' </summary>
    Public Function ResetConfig() As Boolean
        If DeleteConfigFile() AndAlso
            CreateDefalutConfigFile() AndAlso
            LoadConfigFile() Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Overwrites any existing file, since append is False, with the embedded default XML text
    ''' encoded as UTF-8.
    ''' </summary>
    Public Function CreateDefalutConfigFile() As Boolean
        Try
            Using sw As New StreamWriter(pConfigFileSrc, False, System.Text.Encoding.UTF8)
                sw.Write(My.Resources.DefaultVideoConfig)
            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Function DeleteConfigFile() As Boolean
        Try
            DeleteFile(pConfigFileSrc)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

#Region " private method "
    ''' <summary>
    ''' Each Function element is matched on its key attribute, and NameOf yields the plain names
    ''' Referee and Judge. Other keys are ignored, a later duplicate overwrites an earlier one, and
    ''' a role absent from the file stays Nothing.
    ''' </summary>
    Private Function AnalizeXml() As VideoConfigFunction
        Dim xdoc As XDocument = XDocument.Load(pConfigFileSrc)

        ' 初期化
        Dim videoConfFunc As New VideoConfigFunction

        Dim configs = From x In xdoc.Descendants("Function") Select x
        For Each config In configs
            Select Case GetAttributeValue(config.Attribute("key"))
                Case NameOf(Settings.Referee)
                    videoConfFunc.Referee = AnalizeCategory(config)

                Case NameOf(Settings.Judge)
                    videoConfFunc.Judge = AnalizeCategory(config)
            End Select
        Next

        Return videoConfFunc

    End Function

    ''' <summary>
    ''' Categories are found at any depth under the Function element and mapped by key. Unknown keys
    ''' are skipped, and categories absent from the file stay Nothing. Title keeps the key exactly
    ''' as written in the file, so a file using Pair gets Title Pair, and a later save writes back
    ''' to that same element.
    ''' </summary>
    Private Function AnalizeCategory(xelem As XElement) As VideoConfigCategory
        Dim videoConfCategory As New VideoConfigCategory

        ' Category : Men, Ladies, Pairs, Ice Dance, Synchronized Skating
        Dim categories = From x In xelem.Descendants("Category") Select x
        For Each Category In categories
            Dim CategoryName As String = GetAttributeValue(Category.Attribute("key"))
            Select Case CategoryName
                Case NameOf(videoConfCategory.Men)
                    videoConfCategory.Men = AnalizeOperation(Category)
                    videoConfCategory.Men.Title = CategoryName
                Case NameOf(videoConfCategory.Ladies)
                    videoConfCategory.Ladies = AnalizeOperation(Category)
                    videoConfCategory.Ladies.Title = CategoryName
                Case NameOf(videoConfCategory.Pairs)
                    videoConfCategory.Pairs = AnalizeOperation(Category)
                    videoConfCategory.Pairs.Title = CategoryName
                Case "Ice Dance"
                    videoConfCategory.IceDance = AnalizeOperation(Category)
                    videoConfCategory.IceDance.Title = CategoryName
                Case "Synchronized Skating"
                    videoConfCategory.SynchronizedSkating = AnalizeOperation(Category)
                    videoConfCategory.SynchronizedSkating.Title = CategoryName
                Case "Pair"
                    ' ※旧バージョンとの互換性のための記述。Pairに対してはPairsをセットする（XMLファイルにはPairがある）
                    videoConfCategory.Pairs = AnalizeOperation(Category)
                    videoConfCategory.Pairs.Title = CategoryName
            End Select
        Next

        Return videoConfCategory
    End Function

    ''' <summary>
    ''' Only the exact lowercase string yes gives True, so no, Yes or a missing value attribute all
    ''' give False. Recognised keys also get a fixed display title. An operation not listed in the
    ''' file keeps a detail with no title and IsUsed False.
    ''' </summary>
    Private Function AnalizeOperation(xelem As XElement) As VideoConfigOperation
        Dim videoConfOperation As New VideoConfigOperation

        Dim operations = From x In xelem.Descendants("Operation") Select x
        For Each operation In operations
            Dim isUsed As Boolean = ConvertOperationValueToBool(GetAttributeValue(operation.Attribute("value")))
            Select Case GetAttributeValue(operation.Attribute("key"))
                Case "VideoController"
                    videoConfOperation.VideoController.Title = "ビデオコントローラ"
                    videoConfOperation.VideoController.IsUsed = isUsed
                Case "PlayAndPause"
                    videoConfOperation.PlayAndPause.Title = "再生ボタン"
                    videoConfOperation.PlayAndPause.IsUsed = isUsed
                Case "FastForward"
                    videoConfOperation.FastForward.Title = "早送りボタン"
                    videoConfOperation.FastForward.IsUsed = isUsed
                Case "TimeMeasuring"
                    videoConfOperation.TimeMeasuring.Title = "タイム計測機能"
                    videoConfOperation.TimeMeasuring.IsUsed = isUsed
                Case "TimeShift"
                    videoConfOperation.TimeShift.Title = "タイムシフト機能"
                    videoConfOperation.TimeShift.IsUsed = isUsed
                Case "SeekBar"
                    videoConfOperation.SeekBar.Title = "シークバー"
                    videoConfOperation.SeekBar.IsUsed = isUsed
                Case "TouchOperation"
                    videoConfOperation.TouchOperation.Title = "スワイプ操作"
                    videoConfOperation.TouchOperation.IsUsed = isUsed
                Case "VideoThumbnail"
                    videoConfOperation.VideoThumbnail.Title = "ビデオ小窓表示"
                    videoConfOperation.VideoThumbnail.IsUsed = isUsed
            End Select
        Next

        Return videoConfOperation

    End Function

    ''' <summary>
    ''' ビデオ設定ページで保存された設定値をXDocumentにセットする
    ''' </summary>
    ''' <param name="xdoc"></param>
    ''' <param name="func"></param>
    ''' <param name="videoConfOp"></param>
    ''' <returns></returns>
    Private Function EditCategoryXdocument(xdoc As XDocument, func As String, videoConfOp As VideoConfigOperation) As XDocument

        ' PairとPairsで二度実行されることを防ぐため、Title（Pair, Pairs）で判定する
        Dim categories = From item In xdoc.Descendants("Category") Where item.Parent.Attribute("key").Value = func And item.Attribute("key").Value = videoConfOp.Title Select item

        ' Only Category elements whose direct parent carries the role key and whose own key equals
        ' the loaded Title are selected. For example, func Referee with Title Pair matches only
        ' the Pair element under Referee. With no match, xdoc comes back unchanged.
        For Each cat In categories
            SetOperationXElement(cat, "VideoController", videoConfOp.VideoController)
            SetOperationXElement(cat, "PlayAndPause", videoConfOp.PlayAndPause)
            SetOperationXElement(cat, "FastForward", videoConfOp.FastForward)
            SetOperationXElement(cat, "TimeMeasuring", videoConfOp.TimeMeasuring)
            SetOperationXElement(cat, "TimeShift", videoConfOp.TimeShift)
            SetOperationXElement(cat, "SeekBar", videoConfOp.SeekBar)
            SetOperationXElement(cat, "TouchOperation", videoConfOp.TouchOperation)
            SetOperationXElement(cat, "VideoThumbnail", videoConfOp.VideoThumbnail)
        Next


        Return xdoc
    End Function

    ''' <summary>
    ''' Sets every Operation under the category that has the given key to yes or no. An operation
    ''' missing from the file is not added, so the file keeps only the operations it already lists.
    ''' </summary>
    Private Sub SetOperationXElement(ByRef xelem As XElement, op As String, videoConfDetail As VideoConfigOperationDetail)

        Dim items = From item In xelem.Descendants("Operation") Where item.Attribute("key").Value = op Select item

        For Each i In items
            i.SetAttributeValue("value", ConvertYesOrNo(videoConfDetail.IsUsed))
        Next

    End Sub

    ''' <summary>
    ''' A missing attribute yields an empty string, so the Select Case lookups simply match no key
    ''' instead of failing.
    ''' </summary>
    Private Function GetAttributeValue(XAttribute As XAttribute) As String
        If XAttribute Is Nothing Then
            Return ""
        End If

        Return XAttribute.Value
    End Function

    Private Function ConvertOperationValueToBool(strInt As String) As Boolean
        If "yes" = strInt Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Produces the same two strings that ConvertOperationValueToBool reads, so a saved file loads
    ''' back to the same flags.
    ''' </summary>
    Private Function ConvertYesOrNo(bol As Boolean) As String
        Return If(bol, "yes", "no")
    End Function

#End Region

End Class
