Imports Microsoft.VisualBasic.FileIO
Imports TSSFL.SC

Public Module Declarer

    Public Const EFN = "Easy Work Time Calculator"
    Public Const MAIN_VER = "9.0"
    Public Const BUILD_VER = "069"
    Public Const COPYRIGHT = "2004-2020"
    ''' <summary>
    ''' Pixel gap the forms leave between controls and from their edges when they lay them out
    ''' after loading translated text.
    ''' </summary>
    Public Const BS = 9

    '语言
    Public Const DE As String = "Deutsch"
    Public Const EN As String = "English"
    Public Const ES As String = "Español"
    Public Const IT As String = "Italiano"
    Public Const NL As String = "Nederlands"
    Public Const PT_BR As String = "Português (Brasil)"
    Public Const SL As String = "Slovenščina"
    Public Const PL As String = "Polski"
    Public Const TR As String = "Türkçe"
    Public Const RU As String = "Русский"
    Public Const SC As String = "简体中文"
    Public Const TC As String = "繁體中文"

    '路径
    Public startPath As String = String.Empty

    'xml文档
    Public licenseType As String = String.Empty
    Public licensedPCs As String = String.Empty
    Public xd As New Xml.XmlDocument
    ''' <summary>
    ''' Path of the categories XML, which CateEditor reads and rewrites on every save.
    ''' </summary>
    Public catesFile As String = String.Empty
    Public tasksFile As String = String.Empty
    Public xeL As Xml.XmlElement

End Module
