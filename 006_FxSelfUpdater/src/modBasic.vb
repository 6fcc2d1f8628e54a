''' <summary>
''' Holds the data folder path shared by the update form and log writers.
''' </summary>
Module modBasic

    Public gstrDataFolder As String

End Module
