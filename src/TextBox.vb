''' <summary>
''' Holds one Double shown in a text box between a caption label and a unit label, with up and down
''' buttons to step it. The Value setter, typed text and the arrow buttons (which call the setter)
''' all pass a number to Take. Take clamps it to Min..Max, rounds it where Rounded, stores it in
''' mValue and raises Changed. Typing leaves the box text as typed. The setter and leaving the box
''' rewrite the text from mValue.
''' </summary>
Public Class TextBox

    Public Event Changed(ByVal sender As Object, ByVal V As Double)

    Private mValue As Double

    Public Property Caption() As String
        Get
            Return lblCaption.Text
        End Get
        Set(ByVal value As String)
            lblCaption.Text = value
        End Set
    End Property

    Public Property Unit() As String
        Get
            Return lblUnit.Text
        End Get
        Set(ByVal value As String)
            lblUnit.Text = value
        End Set
    End Property

    Public Property Min() As Double
    Public Property Max() As Double = Double.MaxValue
    Public Property Rounded() As Boolean

    Public Property Value() As Double
        Get
            Return mValue
        End Get
        Set(ByVal value As Double)
            Take(value)
            txtValue.Text = mValue.ToString()
        End Set
    End Property

    ' Keeps V within Min..Max, whole where Rounded, as the Value, and tells the form.
    Private Sub Take(ByVal V As Double)
        ' Max is applied last, so Max wins if Min exceeds it; with Min 0.01 and Max 99.99, 150
        ' becomes 99.99 and -3 becomes 0.01.
        V = Math.Min(Math.Max(V, Min), Max)
        If Rounded Then V = Math.Round(V)
        mValue = V
        RaiseEvent Changed(Me, V)
    End Sub

    ' A typed number counts at once; the box is left as typed until the field is left.
    Private Sub txtValue_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles txtValue.TextChanged
        Dim V As Double
        ' Empty or non-numeric text fails TryParse and changes nothing, and an equal number is
        ' skipped, so the setter's own text write does not store or raise a second time.
        If Double.TryParse(txtValue.Text, V) AndAlso V <> mValue Then Take(V)
    End Sub

    Private Sub txtValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles txtValue.Leave
        txtValue.Text = mValue.ToString()
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Goes through the setter, so at Min a down click stores Min again and still raises
        ' Changed.
        Value += 1
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        Value -= 1
    End Sub
End Class
