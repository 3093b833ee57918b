' Builds a random password of the length set in nrBox from the character sets chosen by
' checkboxes, and can copy it to the clipboard. Generate rebuilds the shared characterPool on each
' call, then draws every character through NextIndex using a cryptographic random source.
Imports System.Security.Cryptography

Public Class Main

    ' charactersets
    Dim letters As String = "abcdefghijklmnopqrstuvwxyz"
    Dim number As String = "0123456789"
    Dim specialCharacter As String = "!§$%&/()=?`*'#+^°_-><|"
    ' characters the password is drawn from
    Dim characterPool As Char()

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Password length is bounded to 4 to 20 characters, starting at 6.
        nrBox.Maximum = 20
        nrBox.Minimum = 4
        nrBox.Value = 6
        lblVersion.Text = "v2.1"
    End Sub

    Private Sub Generate()
        Dim rnd As RandomNumberGenerator = RandomNumberGenerator.Create()
        Dim generatedPW As New Text.StringBuilder("")
        Dim CharCount As Integer

        ' Reset so that sets from an earlier call are not carried over; sets are then appended in
        ' the order capitals, lowercase, special, digits.
        characterPool = "".ToCharArray

        ' charactersets
        If cbCapitals.Checked Then
            btnGenerate.Enabled = True
            characterPool = (New String(characterPool) & letters.ToUpper).ToCharArray
        End If

        If cbLetters.Checked Then
            btnGenerate.Enabled = True
            characterPool = (New String(characterPool) & letters).ToCharArray
        End If

        If cbSpecialCharcter.Checked Then
            btnGenerate.Enabled = True
            characterPool = (New String(characterPool) & specialCharacter).ToCharArray
        End If

        If cbNumber.Checked Then
            btnGenerate.Enabled = True
            characterPool = (New String(characterPool) & number).ToCharArray
        End If
        ' end characterset

        If Not New String(characterPool) = "" Then
            For CharCount = 1 To CInt(nrBox.Value)
                generatedPW.Append(characterPool(NextIndex(rnd, characterPool.Count)))
            Next

            txtGenPW.Text = generatedPW.ToString
        Else
            txtGenPW.Text = "Please mark a checkbox"
        End If

    End Sub

    Private Shared Function NextIndex(ByVal rng As RandomNumberGenerator, ByVal upperBound As Integer) As Integer
        Dim buffer(3) As Byte
        ' limit is the largest multiple of upperBound that does not exceed UInteger.MaxValue; for
        ' upperBound 10, 4294967295 Mod 10 = 5 gives limit 4294967290, so the six highest values
        ' are redrawn and each remainder 0 to 9 is equally likely.
        Dim limit As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod CUInt(upperBound))
        Dim value As UInteger
        Do
            rng.GetBytes(buffer)
            value = BitConverter.ToUInt32(buffer, 0)
        Loop While value >= limit
        Return CInt(value Mod CUInt(upperBound))
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.sample-tools.example")
    End Sub

    Private Sub CopyToClipboard()
        ' The clipboard is cleared even when there is no text to copy.
        Clipboard.Clear()
        If txtGenPW.Text <> "" Then Clipboard.SetText(txtGenPW.Text)
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Call Generate()
    End Sub

    Private Sub btnClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClipboard.Click
        Call CopyToClipboard()
    End Sub
End Class
