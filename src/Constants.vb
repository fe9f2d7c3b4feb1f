''' <summary>
''' Holds program-wide mutable values shared by every form, plus folder paths resolved at startup:
''' help under the user's application data, data in a desktop RadioGram folder.
''' </summary>
Module Constants

    Public TextToPrint As String
    Public MsgNumber As Integer
    Public MyFileName As String
    Public MyCall As String
    Public PlaceOfOrg As String

    Public HelpFileDirPath As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData
    Public DataDirPath As String = My.Computer.FileSystem.SpecialDirectories.Desktop & "\RadioGram"

End Module
