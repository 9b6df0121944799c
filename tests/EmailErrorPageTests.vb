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
End Class
