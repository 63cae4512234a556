' Shows a live chat support widget by loading a small HTML page into the embedded web browser when
' the control loads.
Imports ObnoVik.Business

Public Class ucSupport
    Implements ITranslateable

    Public Sub ReTranslate() Implements ITranslateable.ReTranslate

    End Sub

    Private Sub ucSupport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The script chooses https or http from the page's protocol, adds the current time to the
        ' query so no cached copy is reused, and appends the script tag to the hidden div after a
        ' 1 ms timeout; the noscript link covers disabled scripting.
        Me.WebBrowser1.DocumentText = "<div id=""ci7t8c"" style=""z-index:100;position:absolute""></div><div id=""sc7t8c"" style=""display:inline""></div><div id=""sd7t8c"" style=""display:none""></div><script type=""text/javascript"">var se7t8c=document.createElement(""script"");se7t8c.type=""text/javascript"";var se7t8cs=(location.protocol.indexOf(""https"")==0?""https"":""http"")+""://image.providesupport.com/js/obnovik/safe-standard.js?ps_h=7t8c&ps_t=""+new Date().getTime();setTimeout(""se7t8c.src=se7t8cs;document.getElementById('sd7t8c').appendChild(se7t8c)"",1)</script><noscript><div style=""display:inline""><a href=""http://www.providesupport.com?messenger=obnovik"">Live Chat Support</a></div></noscript>"
    End Sub


End Class
