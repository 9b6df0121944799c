''' <summary>
''' Tests the email error page through one SiteHost, started once for the class. One test puts an
''' error code in the session and expects it HTML-encoded in a table cell; another renders without a
''' code and expects an empty cell; the last resolves each local href or src, skipping .axd
''' handlers, and checks that the files exist in the site folder.
''' </summary>
Public Class EmailErrorPageTests
    Private Shared ReadOnly Site As SiteHost = SiteHost.Start()

    <Fact>
    Public Sub ShowsTheSessionErrorCodeEncoded()
        Dim html As String = Site.RenderWithErrorCode("550 <b>mailbox</b> unavailable")
        Assert.Contains("Error Sending Email", html)
        Assert.Contains("<td>550 &lt;b&gt;mailbox&lt;/b&gt; unavailable</td>", html)
        Assert.DoesNotContain("<b>mailbox</b>", html)
    End Sub

    <Fact>
    Public Sub RendersWithAnEmptyCellWhenTheSessionHasNoErrorCode()
        Dim html As String = Site.Render()
        Assert.Contains("Error Sending Email", html)
        Assert.Contains("<tr>" & vbCrLf & "        <td></td>" & vbCrLf & "      </tr>", html)
        Assert.Contains("</table>", html)
    End Sub

    <Fact>
    Public Sub EveryLocalFileThePageLinksToIsInTheSite()
        Dim page As New Uri("http://127.0.0.1/error/emailerror.aspx")
        Dim files As New List(Of String)
        For Each link As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(Site.Render(), "(?:href|src)=""([^""]+)""")
            ' Relative links resolve against the page address, so "../images/x.png" becomes
            ' "/images/x.png".
            Dim target As New Uri(page, HttpUtility.HtmlDecode(link.Groups(1).Value))
            If target.Host = page.Host AndAlso Not target.AbsolutePath.EndsWith(".axd") Then files.Add(target.AbsolutePath)
        Next
        ' Assert.Equal compares in order, so the links must appear in the markup in this order.
        Assert.Equal({"/App_Themes/stylesheet-8000.css", "/App_JScript/jquery-3.4.1.min.js", "/images/black-error-16.png"}, files)
        Assert.All(files, Sub(linked) Assert.True(File.Exists(SiteHost.Folder & linked), linked))
    End Sub
End Class
