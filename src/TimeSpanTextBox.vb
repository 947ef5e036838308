''' <summary>
''' A masked text box for a duration as HH:MM:SS that keeps hours, minutes and seconds as separate
''' text parts. LostFocus splits the typed digits into the parts, SetTotalSeconds fills the parts
''' and text from seconds, and GetTotalSeconds adds the parts back up.
''' </summary>
Public Class TimeSpanTextBox
    Inherits System.Windows.Forms.MaskedTextBox
    Private Hours As String
    Private Minutes As String
    Private Seconds As String

    Public Sub New()
        ' Six digit positions, HH:MM:SS. Unfilled positions show as "_" in Text; LostFocus turns
        ' them into zeros.
        Me.Mask = "00:00:00"
        Me.PromptChar = "_"c
        Me.TextMaskFormat = MaskFormat.IncludePrompt
        Me.SkipLiterals = False
        Me.ResetOnSpace = False
    End Sub

    Public Function GetTotalSeconds() As Integer
        Dim Total As Integer = 0

        ' Any empty part gives 0, as do parts never filled by LostFocus or SetTotalSeconds.
        If (Hours <> String.Empty And Minutes <> String.Empty And Seconds <> String.Empty) Then
            Total = CInt(CDbl(Hours) * 3600) + CInt(Minutes) * 60 + CInt(Seconds)
        End If

        Return Total
    End Function

    Public Sub SetTotalSeconds(ByVal Value As Integer)
        Hours = String.Empty
        Minutes = String.Empty
        Seconds = String.Empty
        MyBase.Text = String.Empty

        Try
            If (Value <> 0) Then
                ' Example: 3725 gives 1 hour, then 125 left for 2 minutes, then 5 seconds, with
                ' the text 010205.
                Hours = CStr(Value \ 3600)
                Minutes = CStr((Value - CDbl(Hours) * 3600) \ 60)
                Seconds = CStr(Value - CDbl(Hours) * 3600 - CDbl(Minutes) * 60)
                MyBase.Text = Format(CInt(Hours), "00") & Format(CInt(Minutes), "00") & Format(CInt(Seconds), "00")
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub RunTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        If (Me.Text.Contains(CStr(Me.PromptChar))) Then
            Me.Text = Me.Text.Replace(CStr(Me.PromptChar), "0")
        End If

        ' IncludePrompt leaves the colons out of Text, so its six characters split into two-digit
        ' parts.
        Hours = Me.Text.Substring(0, 2)
        Minutes = Me.Text.Substring(2, 2)
        Seconds = Me.Text.Substring(4, 2)

        If (CInt(Minutes) > 59) Then
            Minutes = ""
        End If

        If (CInt(Seconds) > 59) Then
            Seconds = ""
        End If

        ' A part emptied above shows as zero and makes GetTotalSeconds read 0.
        MyBase.Text = Format(Val(Hours), "00") & Format(Val(Minutes), "00") & Format(Val(Seconds), "00")

    End Sub

End Class
