Imports CntrFormat
Imports ComApplication
Imports System.Convert
Module mdlvariable

    Public StrReportPath As String
    Public StrDBName As String = My.Application.Info.DirectoryPath & "\data\DATA.MDB"

    Public tDataRtn As New DataCommRtn

    Public tCntrFormat As New CntrFormat.CntrFormat

    Public mMenu As New MainMenu

    Public gAppPath As String = My.Application.Info.DirectoryPath
    Public gPenDrive As String = ""

    Public gItemExt As String
    Public tSearchResult As String
    Public tLogoFile As String
    Public gAppName As String = My.Application.Info.ProductName
    Public strVersion As String
    Public dbldelay As String
    Public gImpExpFile As String
    Public gImpExpUnitFile As String = ""

    Public tServerName As String
    Public gDataBase As String
    Public gBaudRate As String

  
    Public Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Public Sub ReadIniFile()
        Dim IniFile As ReadIni

        ' When Config.ini is missing, every setting keeps its current value and nothing fails.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Config.ini") = False Then
            Exit Sub
        End If
        IniFile = New ReadIni(My.Application.Info.DirectoryPath & "\Config.ini")
        ' tLogoFile and dbldelay are filled with 25 and 4 spaces rather than read from the file.
        tLogoFile = Space(25)
        dbldelay = Space(4)
        gImpExpFile = IniFile.GetString("Parameters ", "PROD_FILENAME", "PRODUCT.CSV")
        gImpExpUnitFile = IniFile.GetString("Parameters ", "UNIT_FILENAME", "UNIT.CSV")
        gBaudRate = IniFile.GetString("Parameters ", "BAUDRATE", "115200")
    End Sub
End Module
