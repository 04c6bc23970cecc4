''' <summary>Runs start.sh for the tests, waits until the first page answers and stops it at the end.</summary>
Public Class Apps
    Implements IDisposable

    ''' <summary>
    ''' The constructor polls only ListBoxUrl, so ShopUrl is not checked before the tests run.
    ''' </summary>
    Public Const ListBoxUrl As String = "http://127.0.0.1:8081/WebForm1.aspx"
    Public Const ShopUrl As String = "http://127.0.0.1:8082/WebForm1.aspx"
    ''' <summary>
    ''' Kept so that Dispose can stop the script together with every process it started.
    ''' </summary>
    Private ReadOnly Server As Process

    Public Sub New()
        ' Walks up from the test output directory to the nearest ancestor that holds start.sh. The
        ' trailing separator is trimmed first, because GetDirectoryName("/a/bin/") returns
        ' "/a/bin", and without the trim the loop would never move up.
        Dim root = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "start.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' The script runs from that folder, so relative paths inside it resolve against it.
        Server = Process.Start(New ProcessStartInfo("bash", "start.sh") With {.WorkingDirectory = root})
        Dim deadline = DateTime.Now.AddMinutes(5)
        Using client As New HttpClient()
            Do
                Try
                    ' .Result blocks. A refused connection arrives as an AggregateException and is
                    ' swallowed, so the loop retries. A non-success status also retries.
                    If client.GetAsync(ListBoxUrl).Result.IsSuccessStatusCode Then Exit Do
                Catch ex As AggregateException
                End Try
                ' Gives up when the script has already exited or five minutes have passed.
                If Server.HasExited OrElse DateTime.Now > deadline Then Throw New Exception("no answer from " & ListBoxUrl)
                Threading.Thread.Sleep(1000)
            Loop
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kill(True) ends the whole process tree, including servers that bash started as children.
        Server.Kill(True)
        Server.WaitForExit()
    End Sub
End Class

''' <summary>
''' xUnit creates one Apps before the first test in the "apps" collection and disposes it after the
''' last one. Classes in that collection do not run in parallel with each other.
''' </summary>
<CollectionDefinition("apps")>
Public Class AppsCollection
    Implements ICollectionFixture(Of Apps)
End Class

''' <summary>One browser tab on a page: posts the form back with what a browser sends.</summary>
Public Class WebPage
    Private Shared ReadOnly Client As New HttpClient()
    Private ReadOnly Url As String
    ''' <summary>
    ''' Replaced by each Post, so Value, Text and Options always read the page from the last
    ''' response.
    ''' </summary>
    Public Html As String
    Public Status As Net.HttpStatusCode

    Public Sub New(url As String)
        Me.Url = url
        Html = Client.GetStringAsync(url).Result
    End Sub

    Private Shared Function Attr(tag As String, name As String) As String
        ' Matches only a double-quoted attribute that follows whitespace. It returns Nothing when
        ' the attribute is absent, which lets Post treat a missing checked attribute as unchecked.
        Dim m = Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(m.Success, Net.WebUtility.HtmlDecode(m.Groups(1).Value), Nothing)
    End Function

    ''' <summary>The form's fields as a browser sends them, with the given name/value pairs in place
    ''' of the browser's values for those names.</summary>
    Public Function Post(ParamArray changes() As String) As WebPage
        Dim fields As New List(Of KeyValuePair(Of String, String))
        Dim add = Sub(name As String, value As String) fields.Add(New KeyValuePair(Of String, String)(name, value))
        For Each tag As Match In Regex.Matches(Html, "<input[^>]*>")
            Dim type = Attr(tag.Value, "type")
            ' Buttons are left out because the clicked one arrives through changes. Unchecked
            ' boxes and radios send nothing, as in a browser.
            If type = "submit" OrElse ((type = "checkbox" OrElse type = "radio") AndAlso Attr(tag.Value, "checked") Is Nothing) Then Continue For
            ' When an input has no value, text and hidden inputs send "" and checkboxes and radios
            ' send "on".
            add(Attr(tag.Value, "name"), If(Attr(tag.Value, "value"), If(type = "text" OrElse type = "hidden", "", "on")))
        Next
        ' Each selected option adds its own pair under the select's name, so a multi-select sends
        ' several pairs.
        For Each sel As Match In Regex.Matches(Html, "<select[^>]*>.*?</select>", RegexOptions.Singleline)
            For Each opt As Match In Regex.Matches(sel.Value, "<option[^>]*selected[^>]*>")
                add(Attr(sel.Value, "name"), Attr(opt.Value, "value"))
            Next
        Next
        Dim replaced As New HashSet(Of String)
        ' Changes come as name/value pairs and need an even count. The first pair for a name
        ' removes the browser's values, and later pairs with that name are appended. For example,
        ' ListBox2 with alma and then ListBox2 with szilva sends both.
        For i = 0 To changes.Length - 1 Step 2
            Dim name = changes(i)
            If replaced.Add(name) Then fields.RemoveAll(Function(f) f.Key = name)
            add(name, changes(i + 1))
        Next
        Dim response = Client.PostAsync(Url, New FormUrlEncodedContent(fields)).Result
        Status = response.StatusCode
        Html = response.Content.ReadAsStringAsync().Result
        Return Me
    End Function

    Public Function Value(id As String) As String
        ' When no input has that id, the match is empty and Attr returns Nothing.
        Return Attr(Regex.Match(Html, "<input[^>]*id=""" & id & """[^>]*>").Value, "value")
    End Function

    Public Function Text(id As String) As String
        ' Matches only a span whose sole attribute is the id and whose text holds no tags. It
        ' returns Nothing when that span is absent.
        Dim m = Regex.Match(Html, "<span id=""" & id & """>([^<]*)</span>")
        Return If(m.Success, Net.WebUtility.HtmlDecode(m.Groups(1).Value), Nothing)
    End Function

    Public Function Options(id As String) As String()
        Dim sel = Regex.Match(Html, "<select[^>]*id=""" & id & """.*?</select>", RegexOptions.Singleline).Value
        ' Returns the option texts, not their values, in page order. Returns an empty array when
        ' the select is missing.
        Return Regex.Matches(sel, "<option[^>]*>([^<]*)</option>").Select(Function(m) Net.WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function
End Class
