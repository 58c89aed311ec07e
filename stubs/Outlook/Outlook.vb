' Stand-in for the Outlook interop types that the project calls, so that its Outlook imports
' can run on a machine without Outlook. The mail store is a folder named by the environment
' variable OUTLOOK_STORE:
'   <store>\Contacts\*.vcf              the default contacts folder (one vCard per contact)
'   <store>\<folder>\*.eml              any other folder holds messages; subfolders nest
'   <store>\Address Books\<book>\*.vcf  one folder of vCards per address book
' Files are read in name order: .vcf files give ContactItem, .eml files give MailItem, others
' are ignored.

Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderContacts
    End Enum

    <ComVisible(True), ProgId("Outlook.Application")>
    Public Class Application
        ''' <summary>
        ''' Type is ignored here and a namespace is always returned, while Outlook supports only
        ''' "MAPI" as this argument.
        ''' </summary>
        Public Function GetNamespace(ByVal Type As String) As [NameSpace]
            Return New [NameSpace]()
        End Function
    End Class

    Public Class [NameSpace]
        Private Function StorePath() As String
            Dim strPath As String = Environment.GetEnvironmentVariable("OUTLOOK_STORE")
            If String.IsNullOrEmpty(strPath) Then
                Throw New InvalidOperationException("The mail store is not set: set OUTLOOK_STORE to a folder.")
            End If
            If Not Directory.Exists(strPath) Then
                Throw New DirectoryNotFoundException("The mail store folder does not exist: " & strPath)
            End If
            Return Path.GetFullPath(strPath)
        End Function

        Public Sub Logon()
            StorePath()
        End Sub

        ''' <summary>
        ''' This does nothing in the stub, while Outlook ends the MAPI session here.
        ''' </summary>
        Public Sub Logoff()
        End Sub

        Public Function GetDefaultFolder(ByVal FolderType As OlDefaultFolders) As MAPIFolder
            ' FolderType is ignored, and the store's Contacts folder is always returned, while
            ' Outlook returns the default folder of the type asked for.
            Return New MAPIFolder(Path.Combine(StorePath(), "Contacts"))
        End Function

        ''' <summary>Answers Nothing when cancelled or when the folder is outside the store.</summary>
        Public Function PickFolder() As MAPIFolder
            Dim strStore As String = StorePath()
            Using dlg As New FolderBrowserDialog()
                dlg.Description = "Choose a folder"
                dlg.ShowNewFolderButton = False
                dlg.SelectedPath = strStore
                If dlg.ShowDialog() <> DialogResult.OK Then
                    Return Nothing
                End If
                Dim strChosen As String = Path.GetFullPath(dlg.SelectedPath).TrimEnd(Path.DirectorySeparatorChar)
                Dim strRoot As String = strStore.TrimEnd(Path.DirectorySeparatorChar)
                If strChosen <> strRoot AndAlso Not strChosen.StartsWith(strRoot & Path.DirectorySeparatorChar) Then
                    Return Nothing
                End If
                Return New MAPIFolder(strChosen)
            End Using
        End Function

        Public ReadOnly Property AddressLists() As AddressLists
            Get
                Return New AddressLists(Path.Combine(StorePath(), "Address Books"))
            End Get
        End Property
    End Class

    Public Class MAPIFolder
        Private m_Path As String
        Private m_Items As Items

        Friend Sub New(ByVal FolderPath As String)
            m_Path = FolderPath
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return Path.GetFileName(m_Path)
            End Get
        End Property

        Public ReadOnly Property Items() As Items
            Get
                ' The collection is built once and kept, so repeated reads of Items share one
                ' GetNext position, while Outlook returns a new Items object on each read.
                If m_Items Is Nothing Then
                    m_Items = New Items(m_Path)
                End If
                Return m_Items
            End Get
        End Property

        Public ReadOnly Property Folders() As Folders
            Get
                Return New Folders(m_Path)
            End Get
        End Property
    End Class

    ''' <summary>The subfolders, address books or entries of a store folder, counted from 1.</summary>
    Public MustInherit Class StoreList(Of T)
        Implements IEnumerable
        Friend m_List As New List(Of T)

        Public ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As T
            Get
                ' Only a number counted from 1 is taken here, while Outlook's Folders.Item also
                ' accepts a folder name, which CInt cannot convert.
                Return m_List(CInt(Index) - 1)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

    Public Class Folders
        Inherits StoreList(Of MAPIFolder)

        Friend Sub New(ByVal FolderPath As String)
            For Each strDir As String In SortedEntries(FolderPath, True)
                m_List.Add(New MAPIFolder(strDir))
            Next
        End Sub
    End Class

    ''' <summary>The items of a folder, counted from 1. GetNext starts at the first item.</summary>
    Public Class Items
        Private m_Files As New List(Of String)
        Private m_Next As Integer = 0

        Friend Sub New(ByVal FolderPath As String)
            For Each strFile As String In SortedEntries(FolderPath, False)
                Dim strExt As String = Path.GetExtension(strFile).ToLowerInvariant()
                If strExt = ".vcf" OrElse strExt = ".eml" Then
                    m_Files.Add(strFile)
                End If
            Next
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Files.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                Dim strFile As String = m_Files(CInt(Index) - 1)
                If Path.GetExtension(strFile).ToLowerInvariant() = ".vcf" Then
                    Return New ContactItem(strFile)
                End If
                Return New MailItem(strFile)
            End Get
        End Property

        Public Function GetNext() As Object
            If m_Next >= m_Files.Count Then
                Return Nothing
            End If
            m_Next = m_Next + 1
            Return Item(m_Next)
        End Function
    End Class

    Public Class ContactItem
        Public Property Email1Address As String = ""
        Public Property FirstName As String = ""
        Public Property LastName As String = ""
        Friend FullName As String = ""

        ''' <summary>Reads EMAIL, N (Last;First;...) and FN from a vCard file.</summary>
        Friend Sub New(ByVal FilePath As String)
            For Each strLine As String In UnfoldedLines(FilePath, False)
                Dim intColon As Integer = strLine.IndexOf(":"c)
                If intColon < 0 Then Continue For
                Dim strName As String = strLine.Substring(0, intColon).Split(";"c)(0).ToUpperInvariant()
                Dim strValue As String = strLine.Substring(intColon + 1).Trim()
                If strName = "EMAIL" AndAlso Email1Address = "" Then
                    Email1Address = strValue
                ElseIf strName = "N" Then
                    Dim parts() As String = strValue.Split(";"c)
                    LastName = parts(0).Trim()
                    If parts.Length > 1 Then FirstName = parts(1).Trim()
                ElseIf strName = "FN" Then
                    FullName = strValue
                End If
            Next
        End Sub
    End Class

    Public Class MailItem
        Public Property SenderEmailAddress As String = ""
        Public Property Subject As String = ""

        ''' <summary>Reads the From and Subject headers of a message file.</summary>
        Friend Sub New(ByVal FilePath As String)
            For Each strLine As String In UnfoldedLines(FilePath, True)
                Dim intColon As Integer = strLine.IndexOf(":"c)
                If intColon < 0 Then Continue For
                Dim strName As String = strLine.Substring(0, intColon).Trim().ToUpperInvariant()
                Dim strValue As String = strLine.Substring(intColon + 1).Trim()
                If strName = "FROM" Then
                    Dim intOpen As Integer = strValue.LastIndexOf("<"c)
                    Dim intClose As Integer = strValue.LastIndexOf(">"c)
                    If intOpen >= 0 AndAlso intClose > intOpen Then
                        strValue = strValue.Substring(intOpen + 1, intClose - intOpen - 1).Trim()
                    End If
                    SenderEmailAddress = strValue
                ElseIf strName = "SUBJECT" Then
                    Subject = strValue
                End If
            Next
        End Sub
    End Class

    Public Class AddressLists
        Inherits StoreList(Of AddressList)

        Friend Sub New(ByVal FolderPath As String)
            For Each strDir As String In SortedEntries(FolderPath, True)
                m_List.Add(New AddressList(strDir))
            Next
        End Sub
    End Class

    Public Class AddressList
        Public ReadOnly Property Name As String
        Public ReadOnly Property AddressEntries As AddressEntries

        Friend Sub New(ByVal FolderPath As String)
            Name = Path.GetFileName(FolderPath)
            AddressEntries = New AddressEntries(FolderPath)
        End Sub
    End Class

    Public Class AddressEntries
        Inherits StoreList(Of AddressEntry)

        Friend Sub New(ByVal FolderPath As String)
            For Each strFile As String In SortedEntries(FolderPath, False)
                If Path.GetExtension(strFile).ToLowerInvariant() = ".vcf" Then
                    m_List.Add(New AddressEntry(New ContactItem(strFile)))
                End If
            Next
        End Sub
    End Class

    Public Class AddressEntry
        Public ReadOnly Property Address As String
        Public ReadOnly Property Name As String

        Friend Sub New(ByVal Contact As ContactItem)
            Address = Contact.Email1Address
            Name = Contact.FullName
            If Name = "" Then Name = (Contact.FirstName & " " & Contact.LastName).Trim()
        End Sub
    End Class

    Friend Module StoreFiles
        ''' <summary>The subfolders or the files of a folder, in name order; none if it is missing.</summary>
        Function SortedEntries(ByVal FolderPath As String, ByVal Folders As Boolean) As String()
            If Not Directory.Exists(FolderPath) Then Return New String() {}
            Dim entries() As String
            If Folders Then
                entries = Directory.GetDirectories(FolderPath)
            Else
                entries = Directory.GetFiles(FolderPath)
            End If
            Array.Sort(entries, StringComparer.Ordinal)
            Return entries
        End Function

        ''' <summary>
        ''' The lines of a file with folded lines joined. For a message (IsMessage) only the headers
        ''' are read and the folding space is kept; a vCard drops it.
        ''' </summary>
        Function UnfoldedLines(ByVal FilePath As String, ByVal IsMessage As Boolean) As List(Of String)
            Dim result As New List(Of String)
            For Each strLine As String In File.ReadLines(FilePath)
                If IsMessage AndAlso strLine = "" Then Exit For
                If result.Count > 0 AndAlso (strLine.StartsWith(" ") OrElse strLine.StartsWith(vbTab)) Then
                    result(result.Count - 1) &= If(IsMessage, strLine, strLine.Substring(1))
                Else
                    result.Add(strLine)
                End If
            Next
            Return result
        End Function
    End Module

End Namespace
