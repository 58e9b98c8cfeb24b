' Stand-in for the members of System.DirectoryServices that the password check calls. Mono's own run on
' its Novell LDAP library, whose reader thread can end the whole server process when a connection is
' closed, and no package served here does LDAP under Mono. These do the real work over LDAP v3: FindOne
' connects, makes a simple bind with the entry's user name and password, searches the subtree below
' the path's base DN (empty for "LDAP://host[:port]"), and closes the connection before it returns,
' all on the caller's thread. Like Mono's, the connection is plain LDAP whatever the authentication
' type says.
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.DirectoryServices

    Public Enum AuthenticationTypes
        Secure = 1
        SecureSocketsLayer = 2
    End Enum

    Public Class DirectoryEntry
        Implements IDisposable

        Friend ReadOnly Host As String
        Friend ReadOnly Port As Integer
        Friend ReadOnly BaseDN As String
        Friend ReadOnly Username As String
        Friend ReadOnly Password As String

        Public Sub New(ByVal path As String, ByVal username As String, ByVal password As String, ByVal authenticationType As AuthenticationTypes)
            Dim Address As New Uri(path)
            Host = Address.Host
            Port = If(Address.Port > 0, Address.Port, 389)
            BaseDN = Uri.UnescapeDataString(Address.AbsolutePath.TrimStart("/"c))
            Me.Username = username
            Me.Password = password
        End Sub

        ''' <summary>Nothing stays open: FindOne closes its connection before it returns.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class DirectorySearcher
        Implements IDisposable

        Private ReadOnly SearchRoot As DirectoryEntry

        ''' <summary>One equality item, such as (cn=value), with \XX escapes in the value.</summary>
        Public Property Filter As String
        Public ReadOnly Property PropertiesToLoad As New StringCollection

        Public Sub New(ByVal searchRoot As DirectoryEntry)
            Me.SearchRoot = searchRoot
        End Sub

        ''' <summary>
        ''' The first entry that the filter matches, or Nothing. A refused bind or search throws, with
        ''' the server's result code and message.
        ''' </summary>
        Public Function FindOne() As SearchResult
            Dim Found As SearchResult = Nothing
            Using Client As New TcpClient(SearchRoot.Host, SearchRoot.Port), Connection As NetworkStream = Client.GetStream()
                ' bindRequest: version 3, the name, simple authentication with the password.
                Send(Connection, 1, Ber(&H60, Number(2, 3), Octets(4, SearchRoot.Username), Octets(&H80, SearchRoot.Password)))
                Dim Operation As Integer
                CheckResult(Receive(Connection, Operation))

                ' searchRequest: the base DN, whole subtree, never dereference aliases, no size or
                ' time limit, attribute values wanted, the filter and the attributes to return.
                Dim Attributes()() As Byte = PropertiesToLoad.Cast(Of String).Select(Function(Name) Octets(4, Name)).ToArray()
                Send(Connection, 2, Ber(&H63, Octets(4, SearchRoot.BaseDN), Number(10, 2), Number(10, 0), Number(2, 0), Number(2, 0),
                    Number(1, 0), EqualityFilter(Filter), Ber(&H30, Attributes)))
                Do
                    Dim Response() As Byte = Receive(Connection, Operation)
                    If Operation = &H64 Then Found = New SearchResult
                    If Operation = &H65 Then CheckResult(Response) : Exit Do
                Loop

                Send(Connection, 3, Ber(&H42))  ' unbindRequest
            End Using
            Return Found
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Shared Function EqualityFilter(ByVal Filter As String) As Byte()
            Dim Item As Match = Regex.Match(Filter, "^\(([^=()*]+)=([^()*]*)\)$")
            If Not Item.Success Then Throw New ArgumentException("Only a filter of the form (attribute=value) can be searched: " & Filter)
            Dim Value As New List(Of Byte)
            Dim Parts() As String = Regex.Split(Item.Groups(2).Value, "\\([0-9A-Fa-f]{2})")
            For i As Integer = 0 To Parts.Length - 1
                ' Split puts each escape's two hex digits at an odd index.
                If i Mod 2 = 1 Then Value.Add(Convert.ToByte(Parts(i), 16)) Else Value.AddRange(Encoding.UTF8.GetBytes(Parts(i)))
            Next
            Return Ber(&HA3, Octets(4, Item.Groups(1).Value), Ber(4, Value.ToArray()))
        End Function

        ''' <summary>One BER element: the tag, the length in short or long form, then the contents.</summary>
        Private Shared Function Ber(ByVal Tag As Byte, ByVal ParamArray Contents()() As Byte) As Byte()
            Dim Content() As Byte = Contents.SelectMany(Function(Part) Part).ToArray()
            Dim Length() As Byte = BitConverter.GetBytes(Content.Length).Reverse().SkipWhile(Function(b) b = 0).ToArray()
            Dim Header() As Byte = If(Content.Length < &H80, {Tag, CByte(Content.Length)}, {Tag, CByte(&H80 Or Length.Length)}.Concat(Length).ToArray())
            Return Header.Concat(Content).ToArray()
        End Function

        ''' <summary>An INTEGER, ENUMERATED or BOOLEAN below 128.</summary>
        Private Shared Function Number(ByVal Tag As Byte, ByVal Value As Integer) As Byte()
            Return Ber(Tag, New Byte() {CByte(Value)})
        End Function

        Private Shared Function Octets(ByVal Tag As Byte, ByVal Value As String) As Byte()
            Return Ber(Tag, Encoding.UTF8.GetBytes(If(Value, "")))
        End Function

        Private Shared Sub Send(ByVal Connection As Stream, ByVal MessageID As Integer, ByVal Operation() As Byte)
            Dim Message() As Byte = Ber(&H30, Number(2, MessageID), Operation)
            Connection.Write(Message, 0, Message.Length)
        End Sub

        ''' <summary>Reads one LDAPMessage and gives its operation's contents, with the operation's tag.</summary>
        Private Shared Function Receive(ByVal Connection As Stream, ByRef Operation As Integer) As Byte()
            Dim Message As New MemoryStream(ReadElement(Connection, Operation))
            ReadElement(Message, Operation)  ' messageID
            Return ReadElement(Message, Operation)
        End Function

        ''' <summary>Throws unless the LDAPResult's code is success.</summary>
        Private Shared Sub CheckResult(ByVal Result() As Byte)
            Dim Fields As New MemoryStream(Result)
            Dim Tag As Integer
            Dim Code As Integer = ReadElement(Fields, Tag).Aggregate(0, Function(Sum, b) Sum * 256 + b)
            ReadElement(Fields, Tag)  ' matchedDN
            Dim Diagnostic As String = Encoding.UTF8.GetString(ReadElement(Fields, Tag))
            If Code <> 0 Then Throw New InvalidOperationException("The directory server answered with result code " & Code & ": " & Diagnostic)
        End Sub

        Private Shared Function ReadElement(ByVal Input As Stream, ByRef Tag As Integer) As Byte()
            Tag = ReadBytes(Input, 1)(0)
            Dim Length As Integer = ReadBytes(Input, 1)(0)
            If Length >= &H80 Then Length = ReadBytes(Input, Length And &H7F).Aggregate(0, Function(Sum, b) Sum * 256 + b)
            Return ReadBytes(Input, Length)
        End Function

        Private Shared Function ReadBytes(ByVal Input As Stream, ByVal Count As Integer) As Byte()
            Dim Bytes(Count - 1) As Byte
            Dim Done As Integer = 0
            While Done < Count
                Dim Read As Integer = Input.Read(Bytes, Done, Count - Done)
                If Read = 0 Then Throw New IOException("The directory server closed the connection.")
                Done += Read
            End While
            Return Bytes
        End Function
    End Class

    ''' <summary>An entry that a search found; the check only asks whether there is one.</summary>
    Public Class SearchResult
    End Class

End Namespace
