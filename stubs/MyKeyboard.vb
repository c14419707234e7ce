' Stand-in for My.Computer.Keyboard.SendKeys, which types nothing into a focused TextBox under
' Mono. It does on the program's own focused TextBox what the keys say: {HOME}, {END}, +{END}
' (select to the end), {DEL}, {+}, {%} and plain characters, each typed one through KeyPress.
Imports System.Reflection

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Keyboard As New KeyboardStandIn
    End Class

    Friend Class KeyboardStandIn
        Public Sub SendKeys(ByVal keys As String)
            Dim tb As TextBoxBase = focusedTextBox()
            If tb Is Nothing Then Exit Sub
            Dim i As Integer = 0, shift As Boolean = False
            While i < keys.Length
                Dim k As String = keys.Substring(i, 1)
                If k = "+" Then
                    shift = True : i += 1 : Continue While
                End If
                If k = "{" Then
                    Dim j As Integer = keys.IndexOf("}", i + 2)
                    k = keys.Substring(i + 1, j - i - 1)
                    i = j
                End If
                i += 1
                Select Case k
                    Case "HOME"
                        tb.Select(0, 0)
                    Case "END"
                        If shift Then tb.Select(tb.SelectionStart, tb.TextLength - tb.SelectionStart) Else tb.Select(tb.TextLength, 0)
                    Case "DEL"
                        If tb.SelectionLength = 0 AndAlso tb.SelectionStart < tb.TextLength Then tb.SelectionLength = 1
                        tb.SelectedText = ""
                    Case Else
                        typeChar(tb, k(0))
                End Select
                shift = False
            End While
        End Sub

        Private Shared Sub typeChar(ByVal tb As TextBoxBase, ByVal c As Char)
            Dim e As New KeyPressEventArgs(c)
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tb, New Object() {e})
            If e.Handled Then Exit Sub
            If tb.TextLength - tb.SelectionLength >= tb.MaxLength Then Exit Sub
            tb.SelectedText = c
        End Sub

        ' The active form, or the MDI child active in it; failing that, the newest open form.
        Private Shared Function focusedTextBox() As TextBoxBase
            Dim f As Form = Form.ActiveForm
            If f IsNot Nothing AndAlso f.ActiveMdiChild IsNot Nothing Then f = f.ActiveMdiChild
            If f Is Nothing AndAlso Application.OpenForms.Count > 0 Then f = Application.OpenForms(Application.OpenForms.Count - 1)
            If f Is Nothing Then Return Nothing
            Dim c As Control = f.ActiveControl
            While TypeOf c Is ContainerControl AndAlso CType(c, ContainerControl).ActiveControl IsNot Nothing
                c = CType(c, ContainerControl).ActiveControl
            End While
            Return TryCast(c, TextBoxBase)
        End Function
    End Class
End Namespace
