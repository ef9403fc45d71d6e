' Starts the Windows Forms application and supplies the shared helpers it uses. Main runs
' FrmDotInfo inside a try block that shows any escaping exception and its inner cause, while an
' AssemblyResolve handler loads missing assemblies from resources embedded in the executable. The
' other helpers expand path tokens, convert Base64, flatten MIL.Html node trees into ordered
' lists, pull values and attributes out of raw node HTML, parse numeric ranges and dump node lists
' to a text file. GetNodeList resets the module-level _NodeLevel, and BuildNodeList raises and
' lowers it around each recursive descent.
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Reflection
Imports MIL.Html
Imports System.Text
Module AppMain
    ''' <summary>
    ''' WithEvents is what lets the Handles clause on currentDomain_AssemblyResolve subscribe to
    ''' this domain's AssemblyResolve event.
    ''' </summary>
    Public WithEvents currentDomain As AppDomain = AppDomain.CurrentDomain
    Dim _NodeLevel As Integer
    Public InternetPageIO As InternetPageIO

    <STAThread>
    Public Sub Main()
        Try
            Application.EnableVisualStyles()
            Application.DoEvents()

            Application.Run(New FrmDotInfo())

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Applcation Exception")
            If Not ex.InnerException Is Nothing Then
                MessageBox.Show(ex.InnerException.Message, "Caused By")
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The resource looked up is "&lt;own simple name&gt;.&lt;requested simple name&gt;.dll", so a
    ''' request for "MIL.Html, Version=..." from an assembly named App looks for "App.MIL.Html.dll".
    ''' Returning Nothing hands the failure back to the runtime's normal load error.
    ''' </summary>
    Private Function currentDomain_AssemblyResolve(ByVal sender As Object, ByVal args As ResolveEventArgs) As System.Reflection.Assembly Handles currentDomain.AssemblyResolve
        Try
            ' The simple name is the FullName text before its first comma.
            Dim assemblyName As String = Assembly.GetExecutingAssembly().FullName.Substring(0, Assembly.GetExecutingAssembly().FullName.IndexOf(","))
            Dim resourceName As String = assemblyName + "." + New System.Reflection.AssemblyName(args.Name).Name + ".dll"
            Dim stream As Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)

            If Not stream Is Nothing Then
                Dim rawAssembly As Byte() = New Byte(CInt(stream.Length)) {}
                stream.Read(rawAssembly, 0, CInt(stream.Length))                'Read in bytes from assembly.
                stream.Close()
                Return System.Reflection.Assembly.Load(rawAssembly)             'Convert bytes to assembly and return.
            Else
                Return Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return Nothing
        End Try
    End Function
    Function TimeStamp() As String
        Dim stamp As DateTime = Now
        ' Month, day, hour, minute and second are padded to two digits and milliseconds to three,
        ' so each stamp from a four-digit year is 17 digits long and stamps sort in time order as
        ' text.
        Return stamp.Year & stamp.Month.ToString("00") & stamp.Day.ToString("00") & stamp.Hour.ToString("00") & stamp.Minute.ToString("00") & stamp.Second.ToString("00") & stamp.Millisecond.ToString("000")
    End Function

    ''' <summary>
    ''' Tokens are matched case-insensitively through ReplaceString, and %timestamp% takes one value
    ''' per call. A FileInfo constructor failure, such as illegal path characters, is rethrown as a
    ''' plain Exception that keeps only the message.
    ''' </summary>
    Function GetFileInfo(ByVal filename As String) As FileInfo
        filename = ReplaceString(filename, "%startuppath%", Application.StartupPath)
        filename = ReplaceString(filename, "%mydocuments%", My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        filename = ReplaceString(filename, "%timestamp%", TimeStamp)
        Try
            Return New FileInfo(filename)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Replaces every occurrence without regard to case, searching again from the start after each
    ''' swap. For example, ("A%x%b%X%", "%x%", "1") gives "A1b1".
    ''' </summary>
    Public Function ReplaceString(value As String, OldString As String, Newstring As String) As String
        Dim StrLoc As Integer = value.IndexOf(OldString, StringComparison.OrdinalIgnoreCase)
        While Not StrLoc < 0
            value = value.Substring(0, StrLoc) + Newstring + value.Substring(StrLoc + OldString.Length)
            StrLoc = value.IndexOf(OldString, StringComparison.OrdinalIgnoreCase)
        End While
        Return value
    End Function
    Function EncodeBase64(input As String) As String
        Dim inputData As Byte() = Encoding.UTF8.GetBytes(input)
        Return Convert.ToBase64String(inputData)

    End Function
    ''' <summary>
    ''' Throws FormatException when input is not valid Base64.
    ''' </summary>
    Function DecodeBase64(input As String) As String
        Dim inputData As Byte() = Convert.FromBase64String(input)
        Return Encoding.UTF8.GetString(inputData)
    End Function
    Function GetTextNodeList(Nodes As HtmlNodeCollection) As List(Of HtmlText)
        'Returns a sequential list of all text nodes in the collection
        Dim TextNodeList As New List(Of HtmlText)
        BuildTextNodeList(Nodes, TextNodeList)
        Return TextNodeList
    End Function
    ''' <summary>
    ''' Walks depth-first in document order, so text is appended in reading order; nodes that are
    ''' neither text nor elements are skipped.
    ''' </summary>
    Sub BuildTextNodeList(nodes As HtmlNodeCollection, NodeList As List(Of HtmlText))
        For Each Node As HtmlNode In nodes
            If TypeOf Node Is HtmlText Then
                NodeList.Add(Node)
            End If
            If TypeOf Node Is HtmlElement Then
                BuildTextNodeList(CType(Node, HtmlElement).Nodes, NodeList)
            End If
        Next
    End Sub
    Function GetNodeList(Nodes As HtmlNodeCollection, Optional TextNodesOnly As Boolean = False) As List(Of HtmlNode)
        'Returns a sequential list of all nodes in the collection, or only its text nodes
        If TextNodesOnly Then Return New List(Of HtmlNode)(GetTextNodeList(Nodes))
        Dim NodeList As New List(Of HtmlNode)
        _NodeLevel = 0
        BuildNodeList(Nodes, NodeList)
        Return NodeList
    End Function
    ''' <summary>
    ''' Pre-order traversal: each element is added before its descendants, so a parent always
    ''' precedes its children in the list.
    ''' </summary>
    Sub BuildNodeList(nodes As HtmlNodeCollection, NodeList As List(Of HtmlNode))
        For Each Node As HtmlNode In nodes
            NodeList.Add(Node)
            If TypeOf Node Is HtmlElement Then
                _NodeLevel += 1
                BuildNodeList(CType(Node, HtmlElement).Nodes, NodeList)
                _NodeLevel -= 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Follows the sibling chain from the first child through Next, which collects direct children
    ''' only, not deeper descendants.
    ''' </summary>
    Public Function GetElementListFromNode(Node As HtmlNode) As List(Of HtmlElement)
        Dim elm As HtmlElement = DirectCast(Node.FirstChild, HtmlElement)
        Dim lstElements As New List(Of HtmlElement)
        Do Until elm Is Nothing
            lstElements.Add(elm)
            elm = DirectCast(elm.Next, HtmlElement)
        Loop

        Return lstElements
    End Function

    ''' <summary>
    ''' Takes the text between the first "&gt;" and the next "&lt;", so
    ''' "&lt;td&gt;Active&lt;/td&gt;" gives "Active". If either bracket is missing, the node's full
    ''' HTML is returned instead.
    ''' </summary>
    Public Function GetValueFromNode(Node As HtmlNode) As String
        Dim nvString As String = Node.HTML
        Dim iPos As Integer = nvString.IndexOf(">")
        If iPos = -1 Then Return Node.HTML
        nvString = nvString.Substring(iPos + 1)
        iPos = nvString.IndexOf("<")
        If iPos = -1 Then Return Node.HTML
        nvString = nvString.Substring(0, iPos)
        Return nvString
    End Function


    ''' <summary>
    ''' Needs a space before the name. The character right after "=" is taken as the delimiter, so
    ''' for href in &lt;a href="x.htm"&gt; iStart = space + 4 + 3 lands on x, and the value runs to
    ''' the closing quote. When there is no match, the full HTML is returned.
    ''' </summary>
    Public Function GetAttributeValueFromNode(Node As HtmlNode, AttrName As String) As String
        Dim html As String = Node.HTML
        Dim iPos As Integer = html.IndexOf(" " & AttrName & "=")
        If iPos = -1 Then Return Node.HTML
        Dim iStart As Integer = iPos + AttrName.Length + 3
        If iStart = -1 Then Return Node.HTML
        Dim Delim As String = html.Substring(iStart - 1, 1)
        Dim iEnd As Integer = html.IndexOf(Delim, iStart)
        If iEnd = -1 Then Return Node.HTML
        Return html.Substring(iStart, iEnd - iStart)

    End Function

    Function GetValueString(line As String) As String
        ' Only double-quoted values are found; 7 is the length of value=".
        Dim StrIni As Integer = line.IndexOf("value=""")
        If StrIni >= 0 Then
            Dim EndingPos As Integer = line.IndexOf("""", StrIni + 7)
            If EndingPos >= 0 Then
                Return line.Substring(StrIni + 7, EndingPos - (StrIni + 7))
            End If
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' "3-6" gives 3,4,5,6 and "7" gives 7. A reversed range such as "6-3" gives an empty list, and
    ''' so does unparseable text. A leading "-" sits at index 0, so "-5" takes the single-number
    ''' branch and yields -5.
    ''' </summary>
    Function ParseNumericRange(Value As String) As List(Of Integer)
        Dim lst As New List(Of Integer)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        i = Value.IndexOf("-")
        If i > 0 Then
            If Integer.TryParse(Value.Substring(0, i), j) Then
                If Integer.TryParse(Value.Substring(i + 1), k) Then
                    For c As Integer = j To k
                        lst.Add(c)
                    Next
                End If
            End If
        Else
            If Integer.TryParse(Value, j) Then
                lst.Add(j)
            End If
        End If
        Return lst
    End Function


    ''' <summary>
    ''' Writes one "index:ToString" line per node, with PageNotes first when given, to a tick-named
    ''' file in My Documents, then opens it with its default program. On failure it shows the path,
    ''' or "*No File*" if the name was never built.
    ''' </summary>
    Public Sub DumpCurNodes(CurNodes As List(Of HtmlNode), Optional PageNotes As String = "")
        Dim fname As String = "*No File*"
        Try
            Dim stb As New StringBuilder("")
            If PageNotes <> "" Then stb.AppendLine(PageNotes)
            For i As Integer = 0 To CurNodes.Count - 1
                stb.AppendLine(String.Format("{0}:{1}", i, CurNodes(i).ToString))
            Next
            fname = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Dump" & Now.Ticks.ToString & ".txt"
            My.Computer.FileSystem.WriteAllText(fname, stb.ToString, False)
            System.Diagnostics.Process.Start(fname)
        Catch ex As Exception
            MessageBox.Show(fname, "Unable to open Dump file", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Module
