Imports System.Collections.Specialized
Imports System.Net
Imports System.Text.RegularExpressions

''' <summary>
''' One user's visit to the page, as a browser makes it: each post sends the form's enabled fields as the
''' last answer holds them (hidden fields included), with the test's changes on top.
''' </summary>
Public Class PageSession
    Private Const Prefix As String = "ctl00$CPH_HelpDesk$"
    Private ReadOnly url As String
    Public Html As String

    Public Sub New(ByVal site As Site)
        url = site.Url
        Using client As New WebClient()
            Html = client.DownloadString(url)
        End Using
    End Sub

    ''' <summary>Clicks a button, after setting the fields given as "uxName=value".</summary>
    Public Sub Click(ByVal button As String, ByVal ParamArray changes() As String)
        Post(changes, button & "=" & button)
    End Sub

    ''' <summary>Chooses a value in a dropdown that posts back, after setting the fields given.</summary>
    Public Sub Choose(ByVal dropdown As String, ByVal value As String, ByVal ParamArray changes() As String)
        Post(changes, dropdown & "=" & value, "__EVENTTARGET=" & Prefix & dropdown)
    End Sub

    Private Sub Post(ByVal changes() As String, ByVal ParamArray extra() As String)
        Dim form As New NameValueCollection()
        For Each input As Match In Regex.Matches(Html, "<input ([^>]*)>")
            Dim tag As String = input.Groups(1).Value
            If Attribute(tag, "type") <> "submit" AndAlso Not tag.Contains("disabled=") Then form(Attribute(tag, "name")) = Attribute(tag, "value")
        Next
        For Each sel As Match In Regex.Matches(Html, "<select name=""([^""]*)""([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            If Not sel.Groups(2).Value.Contains("disabled=") Then form(sel.Groups(1).Value) = SelectedOption(sel.Groups(3).Value)
        Next
        For Each change As String In changes.Concat(extra)
            Dim name As String = change.Substring(0, change.IndexOf("="c))
            form(If(name.StartsWith("__"), name, Prefix & name)) = change.Substring(name.Length + 1)
        Next
        Using client As New WebClient()
            Html = Text.Encoding.UTF8.GetString(client.UploadValues(url, form))
        End Using
    End Sub

    ''' <summary>The text of the message label.</summary>
    Public ReadOnly Property Message() As String
        Get
            Return WebUtility.HtmlDecode(Regex.Match(Html, "id=""ctl00_uxMessage""[^>]*>([^<]*)<").Groups(1).Value)
        End Get
    End Property

    ''' <summary>The value of a text box or date picker ("uxDisbursementDate$uxDate").</summary>
    Public Function Value(ByVal name As String) As String
        Return Attribute(Tag("input", name), "value")
    End Function

    ''' <summary>The selected value of a dropdown.</summary>
    Public Function Selected(ByVal name As String) As String
        Return SelectedOption(Regex.Match(Html, "name=""" & Regex.Escape(Prefix & name) & """[^>]*>(.*?)</select>", RegexOptions.Singleline).Groups(1).Value)
    End Function

    Public Function IsDisabled(ByVal element As String, ByVal name As String) As Boolean
        Return Tag(element, name).Contains("disabled=""disabled""")
    End Function

    ''' <summary>The text of each chart row's cells, the totals row last.</summary>
    Public Function ChartRows() As List(Of String())
        Dim grid As String = Regex.Match(Html, "id=""ctl00_CPH_HelpDesk_uxAmortizationChartGrid"".*?</table>", RegexOptions.Singleline).Value
        Return (From row As Match In Regex.Matches(grid, "<tr[^>]*>(.*?)</tr>", RegexOptions.Singleline)
                Where row.Groups(1).Value.Contains("<td")
                Select (From cell As Match In Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>")
                        Select WebUtility.HtmlDecode(cell.Groups(1).Value)).ToArray()).ToList()
    End Function

    Private Function Tag(ByVal element As String, ByVal name As String) As String
        Return Regex.Match(Html, "<" & element & " [^>]*name=""" & Regex.Escape(Prefix & name) & """[^>]*>").Value
    End Function

    Private Shared Function SelectedOption(ByVal options As String) As String
        Dim chosen As Match = Regex.Match(options, "<option selected=""selected"" value=""([^""]*)""")
        Return If(chosen.Success, chosen, Regex.Match(options, "<option value=""([^""]*)""")).Groups(1).Value
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(tag, "\b" & name & "=""([^""]*)""").Groups(1).Value)
    End Function
End Class
