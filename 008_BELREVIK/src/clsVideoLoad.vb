' Persists a VideoLoad object to VideoLoad.xml beside the application through XmlSerializer, using
' UTF-8 without a byte order mark for both reading and writing. Calling Load and then
' ConvertValues copies the loaded values into global variables; Save writes Values back whole.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Text

Public Class clsVideoLoad

    Public Property Values As New VideoLoad
    Private pFileSrc As String = Path.Combine(GetAppPath, "VideoLoad.xml")

    ''' <summary>
    ''' A missing file is not an error: Values becomes a fresh VideoLoad and True is returned. An
    ''' unreadable or malformed file also resets Values but returns False.
    ''' </summary>
    Public Function Load() As Boolean

        Try
            If Not File.Exists(pFileSrc) Then
                Values = New VideoLoad
            Else
                Dim serializer As New XmlSerializer(GetType(VideoLoad))
                Using sr As New StreamReader(pFileSrc, New UTF8Encoding(False))
                    Values = CType(serializer.Deserialize(sr), VideoLoad)
                End Using
            End If
        Catch ex As Exception
            Values = New VideoLoad
            Return False
        End Try

        Return True

    End Function

    Public Function Save() As Boolean
        Try
            Dim serializer As New XmlSerializer(GetType(VideoLoad))
            Using sw As New StreamWriter(pFileSrc, False, New UTF8Encoding(False))
                serializer.Serialize(sw, Values)
            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Function Delete() As Boolean
        Try
            DeleteFile(pFileSrc)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Function ConvertValues() As Boolean
        Try
            gstrVideoFilePath = Values.VideoFilePath

            ' The cut lists and program times are copied only when both lists have at least one
            ' entry. Otherwise those globals keep their earlier values, while the video path is
            ' always copied.
            If Values.CutTime.Count >= 1 And Values.CutDefaultTime.Count >= 1 Then
                gstrCutTime = Values.CutTime.ToArray
                gstrCutDefaultTime = Values.CutDefaultTime.ToArray
                ' Text that does not parse sets the global to 0. For example, an empty
                ' ProgramStartTime gives 0.0, while 12.5 gives 12.5.
                Double.TryParse(Values.ProgramStartTime, gdblProgramStartTime)
                Double.TryParse(Values.ProgramEndTime, gdblProgramEndTime)
            End If
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

End Class
