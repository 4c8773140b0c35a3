Public Class CustomScripts
    ''' <summary>
    ''' Must hold an absolute URL before Load, or New Uri throws.
    ''' </summary>
    Friend URLFILE As String

    Private Sub CustomScripts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WebBrowserConnexion.Navigate(New Uri(URLFILE))
    End Sub
    Private Sub TimerControl_Tick(sender As Object, e As EventArgs) Handles TimerControl.Tick

        If Me.WebBrowserConnexion.ReadyState = WebBrowserReadyState.Complete Then
            Dim objDoc = Me.WebBrowserConnexion.Document
            Dim TextAreaContent As String = ""
            Dim TextAreaId As String = ""

            For Each elem As HtmlElement In objDoc.GetElementsByTagName("textarea")
                TextAreaId = elem.GetAttribute("id")
                ' A blank code area is skipped, so the box keeps its last text. The DOM value is the
                ' code as the page shows it, unescaped and with the edits made in the page.
                If elem.DomElement.value IsNot Nothing AndAlso
                    elem.DomElement.value.Trim() <> String.Empty Then
                    If TextAreaId = "code" Then
                        TextAreaContent = elem.DomElement.value
                        ' Assigning only on change keeps the caret and selection from resetting
                        ' every tick.
                        If TextAreaContent <> TextBody.Text Then TextBody.Text = TextAreaContent
                    End If
                End If
            Next

        End If

    End Sub
End Class
