' Holds program-wide constants and mutable shared state. This includes the version strings,
' display names for the interface languages, the configuration XML document and its language
' element, the start path, and the licence fields that the About dialog reads.
Imports System.Xml

Public Module Declarer
    Public Const MAIN_VER As String = "9.1"
    Public Const BUILD_VER As String = "045"
    Public Const EFN As String = "PDF to HTML"
    Public Const DE As String = "Deutsch"
    Public Const EN As String = "English"
    Public Const ES As String = "Español"
    Public Const IT As String = "Italiano"
    Public Const NL As String = "Nederlands"
    Public Const PT_BR As String = "Português (Brasil)"
    Public Const RU As String = "Русский"
    Public Const SL As String = "Slovenščina"
    Public Const SC As String = "简体中文"
    Public Const TC As String = "繁體中文"
    Public Const FR As String = "Français"
    Public Const JA As String = "日本語"
    Public Const KO As String = "한국어"
    Public ConfigDocument As New XmlDocument
    Public LangTextElement As XmlElement
    Public startPath As String = String.Empty
    Public Const BlockSize As Integer = 9

    ''' <summary>
    ''' The licence fields start empty, and About treats an empty licenseType as a trial.
    ''' </summary>
    Public licenseType As String = String.Empty
    Public licensedPCs As String = String.Empty
    Public verifiedKey As Boolean = False
    Public licUser As String = String.Empty
    Public licCompany As String = String.Empty
    Public licExpire As String = String.Empty
    ''' <summary>
    ''' This is evaluated once when the module initializes, so the range ends at the year current at
    ''' that moment.
    ''' </summary>
    Public copyright As String = "2010-" & Now.Year.ToString
End Module
