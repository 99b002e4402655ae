' Shows a yes/no question sized to its text. Prepara must run before the form is shown: it sizes
' the text box to the caption, widens the form but caps it at 90% of the primary screen's working
' width, and grows the height to fit. It then places both buttons under the text and stores which
' one gets focus when Shown fires. Yes gives DialogResult.Yes, while No or Escape gives
' DialogResult.No.
Namespace Delegacionesv2
Public Class FormPregunta
    Private mDefaultYes As Boolean

    Public Sub Prepara(aCaption As String, aDefaultYes As Boolean)
        Dim Ancho As Integer
        Dim PrimerEnter As Integer
        Dim TotalHeighth As Integer
        Dim AnchoPantalla As Integer
        Dim AnchoFijo As AnchorStyles

        Me.Text = Application.ProductName
        ' The product name plus 20 X's is measured only to get a minimum form width (Ancho); the
        ' caption replaces it later.
        TextBox1.Text = (Me.Text + StrDup(20, "X"))
        Ancho = TextBox1.Left + TextBox1.PreferredSize().Width + TextBox1.Left

        'rompo el enter que pueda pasarme el llamador
        If (Pos(Chr(13), aCaption)) Then
            ' Turning CR LF into CR first, then every CR into CR LF, makes both endings CR LF
            ' without doubling, e.g. "a\r\nb" becomes "a\rb" and then "a\r\nb".
            aCaption = Replace(aCaption, Chr(13) & Chr(10), Chr(13))
            aCaption = Replace(aCaption, Chr(13), Chr(13) & Chr(10))
        End If


        'fijo los botones un momento para poder redimensionar el formulario
        AnchoFijo = ButtonSi.Anchor
        ' With no anchors, resizing the form below does not drag the buttons; both are restored to
        ' ButtonSi's original anchor afterwards.
        ButtonSi.Anchor = AnchorStyles.None
        ButtonNo.Anchor = AnchorStyles.None

        TextBox1.Text = aCaption
        TextBox1.Size = TextBox1.PreferredSize()
        ' Required width is the text width plus equal left and right margins plus 50 pixels of
        ' slack.
        PrimerEnter = TextBox1.Left + TextBox1.Width + TextBox1.Left + 50

        If (PrimerEnter > Ancho) Then
            Me.Width = PrimerEnter
        End If


        AnchoPantalla = System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width
        ' Keeps 90% of the working width, e.g. 1920 becomes 1728.
        AnchoPantalla = CInt(AnchoPantalla - (AnchoPantalla * 10 / 100))

        If (Me.Width > AnchoPantalla) Then
            Me.Width = AnchoPantalla
            TextBox1.Width = Me.Width - (TextBox1.Left * 2)
        End If

        ' Margins above the text, between text and buttons, and below the buttons all equal
        ' TextBox1.Top.
        TotalHeighth = TextBox1.Top + TextBox1.Height + TextBox1.Top + ButtonSi.Height + TextBox1.Top
        If TotalHeighth > Me.ClientRectangle.Height Then
            ' Adding the border and caption overhead makes the client area exactly TotalHeighth.
            Me.Height = Me.Height - Me.ClientRectangle.Height + TotalHeighth
        End If

        ButtonSi.Top = TextBox1.Top + TextBox1.Height + TextBox1.Top
        ButtonNo.Top = ButtonSi.Top
        ' This reduces to ClientRectangle.Width, so No sits right-aligned with a TextBox1.Top
        ' margin and Yes sits to its left with the same gap.
        ButtonNo.Left = Me.ClientRectangle.Width - Me.Width + Me.Width - (ButtonNo.Width + TextBox1.Top)
        ButtonSi.Left = ButtonNo.Left - (ButtonSi.Width + TextBox1.Top)

        ButtonSi.Anchor = AnchoFijo
        ButtonNo.Anchor = AnchoFijo

        mDefaultYes = aDefaultYes
    End Sub

    Private Sub FormPregunta_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If (mDefaultYes) Then
            ButtonSi.Focus()
        Else
            ButtonNo.Focus()
        End If
    End Sub


    Private Sub FormPregunta_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim tecla As Keys = e.KeyCode
        Select Case tecla
            Case System.Windows.Forms.Keys.Escape
                Me.DialogResult = DialogResult.No
        End Select
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Up on Yes moves focus to No and consumes the key.
        If (keyData = Keys.Up And Me.ActiveControl Is ButtonSi) Then
            'no acabo de entender esto, aparece que el foco del enter salta al si y con el cursor hacia abajo salto por los controles
            ButtonNo.Focus()
            Return (True)
        End If
        Return (MyBase.ProcessCmdKey(msg, keyData))
    End Function


    ''' <summary>
    ''' Returns the 1-based position or 0, so a nonzero result reads as True in an If, and an empty
    ''' search returns 0.
    ''' </summary>
    Function Pos(aBuscar As String, aEnLaCadena As String) As Integer
        If aBuscar = "" Then
            Return (0)
        End If
        Return (InStr(aEnLaCadena, aBuscar))
    End Function


    Private Sub ButtonSi_Click(sender As Object, e As EventArgs) Handles ButtonSi.Click
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub ButtonNo_Click(sender As Object, e As EventArgs) Handles ButtonNo.Click
        Me.DialogResult = DialogResult.No
    End Sub
End Class
End Namespace
