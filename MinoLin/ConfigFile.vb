Imports System.Xml
''' <summary>
''' Wraps an XmlDocument of settings whose values are addressed by XPath under a base element; reads
''' fall back to a caller's default when the file is not open or the element is missing, and writes
''' create any missing elements first.
''' </summary>
Public Class ConfigFile
    ''' <summary>
    ''' Guards every read and write; Open sets it True even after some failures, so HasError must be
    ''' checked as well.
    ''' </summary>
    Private m_bOpen As Boolean = False
    ''' <summary>
    ''' Only ever set to True in this class; nothing here resets it.
    ''' </summary>
    Private m_bHasError As Boolean = False
    Private m_strFileName As String
    ''' <summary>
    ''' Holds "/" followed by the base name, and prefixes every XPath; for example, Base "Config"
    ''' gives "/Config".
    ''' </summary>
    Private m_strConfigBase As String

    ''' <summary>
    ''' With no resolver, loading does not fetch external resources that the XML refers to.
    ''' </summary>
    Public xmlConfig As New XmlDocument With {.XmlResolver = Nothing}
    ''' <summary>
    ''' Shared cursor, overwritten by Get_First_Node, Delete_Node and Delete_Children; callers walk
    ''' the section through it after Get_First_Node.
    ''' </summary>
    Public nodeConfig As XmlNode
    ''' <summary>
    ''' A second cursor, set only by Get_First_Node_Primary, so one section can be walked while
    ''' nodeConfig is reused for another.
    ''' </summary>
    Public nodeConfigPrimary As XmlNode

    ''' <summary>
    ''' Leaves the object closed; Open must be called before any read or write has an effect.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal Path As String, ByVal Base As String)
        Open(Path, Base)
    End Sub

#Region "Properties"
    Public ReadOnly Property IsOpen() As Boolean
        Get
            Return m_bOpen
        End Get
    End Property
    Public ReadOnly Property HasError() As Boolean
        Get
            Return m_bHasError
        End Get
    End Property
    Public ReadOnly Property CurrentPath() As String
        Get
            ' Returns an empty string while closed, so callers need not check IsOpen first.
            If m_bOpen Then Return m_strFileName Else Return ""
        End Get
    End Property
    Public ReadOnly Property CurrentBase() As String
        Get
            If m_bOpen Then Return m_strConfigBase Else Return ""
        End Get
    End Property
#End Region

#Region "File Handling"
    ''' <summary>
    ''' Tries three sources in turn: the file at Path, then Path &amp; ".bak", then a new document
    ''' with an empty root element. Calling it when already open returns True without reloading.
    ''' </summary>
    Public Function Open(ByVal Path As String, ByVal Base As String) As Boolean
        If m_bOpen = False Then
            'Try the orginal file first
            Try
                GlobalData.ActivityLog.Write_Log("Load Settings (Orginal)", "Check for settings file")
                If System.IO.File.Exists(Path) Then 'Check file exists
                    GlobalData.ActivityLog.Write_Log("Load Settings (Orginal)", "Settings file found")
                    Try
                        xmlConfig.Load(Path)
                        GlobalData.ActivityLog.Write_Log("Load Settings (Orginal)", "Settings file Loaded")
                        m_bOpen = True
                        ' A direct load returns here; the fallback branches set the same fields
                        ' further down.
                        m_strConfigBase = "/" & Base
                        m_strFileName = Path
                        Return True
                    Catch exm As Exception
                        GlobalData.ActivityLog.Write_Log("Load Settings (Original) Failed", exm)
                    End Try
                Else 'file not found
                    GlobalData.ActivityLog.Write_Log("Load Settings (Original)", "File not found")
                End If

                'Load failed, try the backup copy
                GlobalData.ActivityLog.Write_Log("Load Settings (Backup)", "Check for backup settings file")
                ' Reached when the main file is missing or fails to load.
                If System.IO.File.Exists(Path & ".bak") Then  'Check file exists
                    GlobalData.ActivityLog.Write_Log("Load Settings (Backup)", "Backup settings file found")
                    Try
                        xmlConfig.Load(Path & ".bak")
                        GlobalData.ActivityLog.Write_Log("Load Settings (Backup)", "Settings file Loaded")
                        ' The backup's contents are written over the main path, so the next Open
                        ' finds a loadable original.
                        xmlConfig.Save(Path)
                    Catch exm As Exception
                        GlobalData.ActivityLog.Write_Log("Load Settings (Backup)", exm)
                        m_bHasError = True
                        ' The only outcome in which Open returns False and leaves the object
                        ' closed.
                        Return False
                    End Try
                Else 'file not found
                    GlobalData.ActivityLog.Write_Log("Load Settings (Backup)", "File not found")
                    ' Builds a root element named after Base, so it matches the base prefix; for
                    ' example, Base "Config" gives <Config></Config>, which "/Config" selects.
                    xmlConfig.LoadXml("<" & Base & "></" & Base & ">")
                    xmlConfig.Save(Path)
                    GlobalData.ActivityLog.Write_Log("Load Setting", "Default Settings Created")
                End If
            Catch exm As Exception
                'File create failed exit
                GlobalData.ActivityLog.Write_Log("Open Settings File", exm)
                ' An error here, such as failing to save the default document, is flagged but
                ' still falls through to mark the file open.
                m_bHasError = True
            End Try
            ' Reached after the backup or default branch, or after a caught error; marks the
            ' object open with the same base and path as the direct-load branch.
            m_bOpen = True
            m_strConfigBase = "/" & Base
            m_strFileName = Path
        End If
        Return (m_bOpen)
    End Function

    ''' <summary>
    ''' Loads Path into xmlConfig and reports failure as False instead of an exception, logging
    ''' either outcome.
    ''' </summary>
    Private Function Load_Original_File(ByVal Path As String) As Boolean
        Try
            xmlConfig.Load(Path)
            GlobalData.ActivityLog.Write_Log("Load Settings (Orginal)", "Settings file Loaded")
        Catch exm As Exception
            GlobalData.ActivityLog.Write_Log("Load Settings (Original) Failed", exm)
            Return False
        End Try
        Return True
    End Function

    Public Sub Save_Config_File()
        Try
            ' Writes to the path given to Open; does nothing while closed, and only logs save
            ' errors.
            If m_bOpen Then xmlConfig.Save(m_strFileName)
        Catch exm As Exception
            GlobalData.ActivityLog.Write_Log("Save Settings (Original Path)", exm)
        End Try
    End Sub

    Public Sub Save_Config_File(NewPath As String)
        Try
            ' Saves a copy to NewPath without changing the stored path, so a later parameterless
            ' save still targets the original file.
            If m_bOpen Then xmlConfig.Save(NewPath)
        Catch exm As Exception
            GlobalData.ActivityLog.Write_Log("Save Settings (New Path)", exm)
        End Try
    End Sub

#End Region

#Region "Read Values"
    ''' <summary>
    ''' The key is appended to the base path and may contain slashes; for example, with base
    ''' "/Config" the key "Window/Width" selects /Config/Window/Width. Returns the element's text,
    ''' or the default while closed or when the element is missing.
    ''' </summary>
    Public Function Read_Config_Value(ByVal KeyValue As String, ByVal DefaultValue As String) As String
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                Return nodeValue.InnerText
            End If
        End If
        Return DefaultValue
    End Function
    Public Function Read_Config_Value(ByVal KeyValue As String, ByVal DefaultValue As Integer) As Integer
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                ' Val parses only the leading number, so "42px" yields 42 and non-numeric text
                ' yields 0 rather than the default.
                Return Val(nodeValue.InnerText)
            End If
        End If
        Return DefaultValue
    End Function
    Public Function Read_Config_Value(ByVal KeyValue As String, ByVal DefaultValue As Double) As Double
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                ' Val reads digits with "." as the decimal point, so "1.50" yields 1.5.
                Return Val(nodeValue.InnerText)
            End If
        End If
        Return DefaultValue
    End Function
    Public Function Read_Config_Value(ByVal KeyValue As String, ByVal DefaultValue As Boolean) As Boolean
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                ' Any non-zero number is True: "1" yields True, while "0" or non-numeric text
                ' yields False, matching the 1 or 0 that the Boolean writer stores.
                Return IIf(Val(nodeValue.InnerText) = 0, False, True)
            End If
        End If
        Return DefaultValue
    End Function
    Public Function Read_Config_Value(ByVal KeyValue As String, ByVal DefaultValue As System.Drawing.Color) As System.Drawing.Color
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                ' Expects the signed ARGB integer that the Color writer stores; text that CInt
                ' cannot convert raises an exception to the caller, unlike the Val-based
                ' overloads.
                Return Drawing.Color.FromArgb(CInt(nodeValue.InnerText))
            End If
        End If
        Return DefaultValue
    End Function

    Public Function Read_Coded_Value(ByVal KeyValue As String, ByVal DefaultValue As String) As String
        Dim ascEncoding As New System.Text.ASCIIEncoding
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                Dim objCryptos As New Cryptos
                ' The stored text goes through Cryptos.Decrypt; the default is returned as given,
                ' without decryption.
                Return objCryptos.Decrypt(nodeValue.InnerText)
            End If
        End If
        Return DefaultValue
    End Function

    Public Function Read_Coded_Value(ByVal KeyValue As String, ByVal DefaultValue As String, ByVal strKey As String) As String
        Dim ascEncoding As New System.Text.ASCIIEncoding
        If m_bOpen Then
            Dim nodeValue As XmlNode
            nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & KeyValue)
            If nodeValue IsNot Nothing Then
                ' The key passed in must match the one given to the matching Write_Coded_Value
                ' overload, or decryption will not recover the value.
                Dim objCryptos As New Cryptos(strKey)
                Return objCryptos.Decrypt(nodeValue.InnerText)
            End If
        End If
        Return DefaultValue
    End Function
#End Region

#Region "Write Values"
    ''' <summary>
    ''' Writes go to base/Section/Key, so a value written with section "Window" and key "Width" is
    ''' read back with the key "Window/Width". An existing element has its text replaced; otherwise
    ''' the path is built and queried again.
    ''' </summary>
    Public Function Write_Config_Value(ByVal SectionValue As String, ByVal KeyValue As String, ByVal NewValue As String) As Boolean
        If m_bOpen Then
            Try
                Dim nodeValue As XmlElement
                nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                If nodeValue IsNot Nothing Then
                    nodeValue.InnerText = NewValue
                    Return True
                Else
                    ' Creates every missing element on the path, with the leaf left empty, so the
                    ' re-query below finds it.
                    Validate_Node_path(SectionValue, KeyValue)
                    nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                    If nodeValue IsNot Nothing Then
                        nodeValue.InnerText = NewValue
                        Return True
                    End If
                End If
            Catch exm As Exception
                ' Any XML or XPath error while updating returns False instead of an exception.
                Return False
            End Try
        End If
        Return False
    End Function

    Public Function Write_Config_Value(ByRef SectionValue As String, ByVal KeyValue As String, ByVal NewValue As Integer) As Boolean
        ' Stores the number's plain text form and routes it through the string overload.
        Return Write_Config_Value(SectionValue, KeyValue, NewValue.ToString)
    End Function

    Public Function Write_Config_Value(ByRef SectionValue As String, ByVal KeyValue As String, ByVal NewValue As Double) As Boolean
        ' Rounds to two decimals before storing; for example, 3.14159 is saved as "3.14", so more
        ' precise values do not survive a round trip.
        Return Write_Config_Value(SectionValue, KeyValue, Format(NewValue, "0.00"))
    End Function

    Public Function Write_Config_Value(ByRef SectionValue As String, ByVal KeyValue As String, ByVal NewValue As Boolean) As Boolean
        ' Stores 1 for True and 0 for False, which the Boolean reader maps back.
        Return Write_Config_Value(SectionValue, KeyValue, IIf(NewValue, 1, 0))
    End Function
    Public Function Write_Config_Value(ByRef SectionValue As String, ByVal KeyValue As String, ByVal NewValue As System.Drawing.Color) As Boolean
        ' Stores the colour as its signed ARGB integer; for example, opaque white is -1.
        Return Write_Config_Value(SectionValue, KeyValue, NewValue.ToArgb)
    End Function

    Public Function Write_Coded_Value(ByVal SectionValue As String, ByVal KeyValue As String, ByVal NewValue As String) As Boolean
        Dim ascEncoding As New System.Text.ASCIIEncoding
        Dim nodeValue As XmlElement
        Dim objCryptos As New Cryptos
        ' Encryption runs before the open check, so the value is encrypted even when nothing is
        ' written.
        Dim strCode As String = objCryptos.Encrypt(NewValue)
        If m_bOpen Then
            Try
                nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                If nodeValue IsNot Nothing Then
                    nodeValue.InnerText = strCode
                    Return True
                Else
                    Validate_Node_path(SectionValue, KeyValue)
                    nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                    If nodeValue IsNot Nothing Then
                        nodeValue.InnerText = strCode
                        Return True
                    End If
                End If
            Catch exm As Exception
                Return False
            End Try
        End If
        Return False
    End Function

    Public Function Write_Coded_Value(ByVal SectionValue As String, ByVal KeyValue As String, ByVal NewValue As String, ByVal strKey As String) As Boolean
        Dim ascEncoding As New System.Text.ASCIIEncoding
        Dim nodeValue As XmlElement
        ' Uses the caller's key for encryption; reading the value back needs the same key.
        Dim objCryptos As New Cryptos(strKey)
        Dim strCode As String = objCryptos.Encrypt(NewValue)
        If m_bOpen Then
            Try
                nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                If nodeValue IsNot Nothing Then
                    nodeValue.InnerText = strCode
                    Return True
                Else
                    Validate_Node_path(SectionValue, KeyValue)
                    nodeValue = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue & "/" & KeyValue)
                    If nodeValue IsNot Nothing Then
                        nodeValue.InnerText = strCode
                        Return True
                    End If
                End If
            Catch exm As Exception
                Return False
            End Try
        End If
        Return False
    End Function

    Public Function Append_Config_Value(ByVal SectionValue As String, ByVal KeyValue As String, ByVal NewValue As String) As Boolean
        If m_bOpen Then
            Try
                ' Unlike the writers, this always adds a new leaf even if one with the same name
                ' exists, so repeated calls build sibling entries.
                Append_Node_path(SectionValue, KeyValue, NewValue)
                Return True
            Catch exm As Exception
                Return False
            End Try
        End If
        Return False
    End Function
#End Region

    Public Function Get_First_Node(ByVal SectionValue) As Boolean
        If m_bOpen Then
            ' nodeConfig is reassigned even when the section is missing, which leaves it Nothing.
            nodeConfig = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
            If Not (IsNothing(nodeConfig)) Then
                ' True only when the section has at least one child, for the caller to walk from
                ' nodeConfig.FirstChild.
                Return Not (IsNothing(nodeConfig.FirstChild))
            End If
        End If
        Return False
    End Function

    Public Sub Delete_Node(ByVal SectionValue)
        If m_bOpen Then
            nodeConfig = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
            If Not (IsNothing(nodeConfig)) Then
                ' RemoveAll clears the section's children and attributes but keeps the section
                ' element itself.
                nodeConfig.RemoveAll()
            End If
        End If
    End Sub

    Public Sub Delete_Children(ByVal SectionValue)
        If m_bOpen Then
            nodeConfig = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
            If Not (IsNothing(nodeConfig)) Then
                If nodeConfig.HasChildNodes Then
                    ' Each child is emptied before the section is cleared; the section's own child
                    ' list is not changed until the loop has finished.
                    For Each nodeChild As XmlNode In nodeConfig.ChildNodes
                        nodeChild.RemoveAll()
                    Next
                End If
                nodeConfig.RemoveAll()
            End If
        End If
    End Sub

    Public Function Get_First_Node_Primary(ByVal SectionValue) As Boolean
        If m_bOpen Then
            ' Same as Get_First_Node, but it sets nodeConfigPrimary and leaves nodeConfig alone.
            nodeConfigPrimary = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
            If Not (IsNothing(nodeConfigPrimary)) Then
                Return Not (IsNothing(nodeConfigPrimary.FirstChild))
            End If
        End If
        Return False
    End Function
    ' *******************************************************************************
    Private Sub Validate_Node_path(ByVal SectionValue As String, ByVal KeyValue As String)
        ' Creates the base, section and intermediate elements that are missing, then appends an
        ' empty leaf element named after the last key part.
        Dim nodeParent As XmlNode
        Dim nodenew As XmlElement
        Dim strParts() As String = KeyValue.Split("/"c)
        Dim strXPath As String

        ' Looks up the base element, which the root created or loaded by Open normally provides.
        nodeParent = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase)
        If nodeParent Is Nothing Then
            nodeParent = xmlConfig.CreateNode(XmlNodeType.Element, m_strConfigBase, xmlConfig.NamespaceURI)
            xmlConfig.AppendChild(nodeParent)
        End If
        ' Adds the section under the base when it does not exist yet.
        nodenew = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
        If nodenew Is Nothing Then
            nodenew = xmlConfig.CreateNode(XmlNodeType.Element, SectionValue, xmlConfig.NamespaceURI)
            nodeParent.AppendChild(nodenew)
        End If
        nodeParent = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
        strXPath = m_strConfigBase & "/" & SectionValue
        Dim intLoop As Integer
        ' Walks all key parts but the last, creating each missing element. For "Grid/Col/Width",
        ' Grid and Col are ensured and the loop ends with intLoop at 2, which indexes "Width"; for
        ' a single-part key, the loop does not run and intLoop stays 0.
        For intLoop = 0 To strParts.Length - 2
            strXPath &= "/" & strParts(intLoop)
            nodenew = xmlConfig.DocumentElement.SelectSingleNode(strXPath)
            If nodenew Is Nothing Then
                nodenew = xmlConfig.CreateNode(XmlNodeType.Element, strParts(intLoop), xmlConfig.NamespaceURI)
                nodeParent.AppendChild(nodenew)
            End If
            nodeParent = xmlConfig.DocumentElement.SelectSingleNode(strXPath)
        Next intLoop
        ' The leaf is appended without a check for an existing one; callers reach this only after
        ' their lookup has found none.
        nodenew = xmlConfig.CreateElement(strParts(intLoop))
        nodenew.InnerText = ""
        nodeParent.AppendChild(nodenew)
    End Sub

    ''' <summary>
    ''' Builds the path as Validate_Node_path does, but gives the new leaf NewValue, and appends it
    ''' even when a same-named leaf already exists.
    ''' </summary>
    Private Sub Append_Node_path(ByVal SectionValue As String, ByVal KeyValue As String, ByVal NewValue As String)
        Dim nodeParent As XmlNode
        Dim nodenew As XmlElement
        Dim strParts() As String = KeyValue.Split("/"c)
        Dim strXPath As String

        nodeParent = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase)
        If nodeParent Is Nothing Then
            nodeParent = xmlConfig.CreateNode(XmlNodeType.Element, m_strConfigBase, xmlConfig.NamespaceURI)
            xmlConfig.AppendChild(nodeParent)
        End If
        nodenew = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
        If nodenew Is Nothing Then
            nodenew = xmlConfig.CreateNode(XmlNodeType.Element, SectionValue, xmlConfig.NamespaceURI)
            nodeParent.AppendChild(nodenew)
        End If
        nodeParent = xmlConfig.DocumentElement.SelectSingleNode(m_strConfigBase & "/" & SectionValue)
        strXPath = m_strConfigBase & "/" & SectionValue
        Dim intLoop As Integer
        For intLoop = 0 To strParts.Length - 2
            strXPath &= "/" & strParts(intLoop)
            nodenew = xmlConfig.DocumentElement.SelectSingleNode(strXPath)
            If nodenew Is Nothing Then
                nodenew = xmlConfig.CreateNode(XmlNodeType.Element, strParts(intLoop), xmlConfig.NamespaceURI)
                nodeParent.AppendChild(nodenew)
            End If
            nodeParent = xmlConfig.DocumentElement.SelectSingleNode(strXPath)
        Next intLoop
        nodenew = xmlConfig.CreateElement(strParts(intLoop))
        ' The value goes straight onto the new element; no later lookup is needed.
        nodenew.InnerText = NewValue
        nodeParent.AppendChild(nodenew)
    End Sub

End Class
