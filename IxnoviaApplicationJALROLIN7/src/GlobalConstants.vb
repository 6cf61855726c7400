''' <summary>
''' Classe für Konstanten die anwendungsweit global sind.
''' </summary>
''' <remarks></remarks>
Public Class GlobalConstants

#Region "Registertexte"
    ''' <summary>
    ''' A relative key path; the registry hive is chosen wherever it is used.
    ''' </summary>
    Friend Const RegistryPath As String = "Software\ixnovia\JALROLIN-7\Settings"
#End Region

    Friend Const DataBaseFileName As String = "JALROLIN-7Database.xml"           ' Dateiname der XML-Repräsentation der Datenstrukturen für die Datenhaltung
    Friend Const DataBaseBackupFileName As String = "JALROLIN-7DataBase_SIC.xml" ' Dateiname der XML-Repräsentation der Datenstrukturen für die Datensicherung
    Friend Const MessageFileName As String = "JALROLIN-7Msgs.xml"                ' Datei der neutralen Meldungen
    Friend Const LockFileName As String = "JALROLIN-7DataLock.XML"               ' Datei für den Aktiv-Status einer Sitzung
    Friend Const RequiredDataBaseVersion As String = "23.12.1"

    ''' <summary>
    ''' -1 stands for "none" in all three. It matches the MessageID -1 that means "no error" in
    ''' GeneralSettings.Validate.
    ''' </summary>
    Friend Const MandateIDNone As Integer = -1
    Friend Const MessageIDNone As Integer = -1
    Friend Const NoneID As Integer = -1

    ''' <summary>
    ''' The same pattern is written out literally for the licence date in GeneralSettings.Validate.
    ''' </summary>
    Friend Const DateFormat As String = "dd.MM.yyyy"
    Friend Const AmountFormat As String = "###,###,##0.00"

End Class
