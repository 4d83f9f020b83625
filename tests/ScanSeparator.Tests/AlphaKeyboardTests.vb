''' <summary>The AlphaKeyboard library's control, on a form of its own, as its example hosts it.</summary>
Public Class AlphaKeyboardTests
    Inherits Desktop

    ''' <summary>Clicks the named keys and returns what the control's events said.</summary>
    Private Shared Function Press(ByVal ParamArray keys As String()) As List(Of String)
        Dim said As New List(Of String)
        Dim keyboard As New AlphaKeyboard.AlphaKbdCtrll1
        AddHandler keyboard.AlphaKeyPressed, Sub(text) said.Add(text)
        AddHandler keyboard.BackspacePress, Sub() said.Add("Backspace")
        AddHandler keyboard.LeftPress, Sub() said.Add("Left")
        AddHandler keyboard.RightPress, Sub() said.Add("Right")
        Dim host As New Form
        host.Controls.Add(keyboard)
        ' Button.PerformClick does nothing unless the button can be selected, so the control must
        ' sit on a form that is shown.
        host.Show()
        For Each key As String In keys
            ' Find searches every nested container, and Single throws when a name matches no
            ' button or several, so a misspelt key name fails the test.
            CType(keyboard.Controls.Find(key, True).Single(), Button).PerformClick()
        Next
        Return said
    End Function

    <Fact>
    Public Sub KeysRaiseTheirTextAndShiftLastsOneKey()
        ' Nine clicks give eight texts because the Shift click raises nothing: "q", then "Q" after
        ' Shift, then "q" again, so Shift applies to one key only.
        OnUiThread(Sub() Assert.Equal({"q", "Q", "q", "@", ".com", "Backspace", "Left", "Right"},
                                      Press("ButtonX1", "ButtonShift1", "ButtonX1", "ButtonX1", "btnAt", "btnDotCom", "btnBackSpace", "btnLeft", "btnRight")))
    End Sub

    <Fact>
    Public Sub SendKeysCharactersAreBracedAndAmpersandIsSentOnce()
        ' Three Shift clicks raise nothing, so eight clicks give five texts.
        OnUiThread(Sub() Assert.Equal({"{+}", "{(}", "&", "{[}", "{]}"}, Press("ButtonShift1", "ButtonX14", "ButtonShift1", "ButtonX38", "ButtonShift2", "ButtonX40", "ButtonX8", "ButtonX7")))
    End Sub
End Class
