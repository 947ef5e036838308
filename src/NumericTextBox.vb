''' <summary>
''' Text box that accepts only digits, optionally a dot and a sign. ValueChanged fires on leaving
''' focus when the text changed.
''' </summary>
Public Class NumericTextBox
    Inherits System.Windows.Forms.TextBox
    Private StrValue As String
    Private AllowNegative As Boolean
    Private AllowDecimal As Boolean

    Public Delegate Sub TextValueHandler(ByVal Value As String)
    Public Event TextValue As TextValueHandler

    Public Delegate Sub ValueChangedHandler()
    Public Event ValueChanged As ValueChangedHandler

    ''' <summary>
    ''' The text is saved on focus so LostFocus can compare against it before raising ValueChanged.
    ''' </summary>
    Private Sub NumericTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        StrValue = Me.Text
    End Sub

    Private Sub NumericTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim ValidKey As Boolean = True

        ' When negatives are allowed, a single sign key is also accepted.
        If (AllowNegative) Then
            'keychar must be a number, point, minus, plus or backspace
            If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And e.KeyChar <> "-"c And e.KeyChar <> "+"c And Asc(e.KeyChar) <> 8) Then
                ValidKey = False
            End If

            'a sign can be pressed only if there's not one already
            If (((e.KeyChar = "-"c Or e.KeyChar = "+"c)) And (InStr(Me.Text, "-"c) > 0 Or InStr(Me.Text, "+"c))) Then
                ValidKey = False
            End If

            'a dot can be pressed only if there's not one already
            If (e.KeyChar = "."c And InStr(Me.Text, "."c) > 0) Then
                ValidKey = False
            End If

            'no dot if deciamal values are not allowed
            If (e.KeyChar = "."c And Not Me.AllowDecimal) Then
                ValidKey = False

            End If

        Else

            'keychar must be a number, point i.e.
            If ((e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> "."c And Asc(e.KeyChar) <> 8) Then
                ValidKey = False
            End If

            'a dot can be pressed only if there's not one already
            If (e.KeyChar = "."c And InStr(Me.Text, "."c) > 0) Then
                ValidKey = False
            End If

            If (e.KeyChar = "."c And Not Me.AllowDecimal) Then
                ValidKey = False
            End If

        End If

        ' Handled = True discards the key; backspace (code 8) always passes.
        e.Handled = Not ValidKey

    End Sub

    Public Function GetAllowNegative() As Boolean
        Return Me.AllowNegative
    End Function

    Public Sub SetAllowNegative(ByVal value As Boolean)
        Me.AllowNegative = value
    End Sub

    Public Function GetAllowDecimal() As Boolean
        Return Me.AllowDecimal
    End Function

    Public Sub SetAllowDecimal(ByVal value As Boolean)
        Me.AllowDecimal = value
    End Sub

    Private Sub NumericTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        ' Empty text and a lone dot leave without raising ValueChanged.
        If (Me.Text = String.Empty) Then
            Exit Sub
        End If

        If (Me.Text = ".") Then
            Me.Text = String.Empty
            Exit Sub

        End If

        Try

            ' Normalises the number, e.g. "05" becomes "5". Text that fails conversion is cleared.
            Me.Text = CType(Me.Text, Double)

        Catch ex As Exception

            Me.Text = String.Empty

        End Try

        If (Me.Text <> StrValue) Then
            RaiseEvent ValueChanged()
        End If

    End Sub

End Class
