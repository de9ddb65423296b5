''' <summary>
''' Common's Format functions keep text typed with deliberate casing (IsMixedCasingPlus) and recase
''' the rest.
''' </summary>
Public Class CasingTests
    <Fact>
    Public Sub NamesKeepMixedCasingAndRecaseTheRest()
        ' All-caps input has no deliberate casing, so each name is recased.
        Assert.Equal("John O'Brien", Common.FormatNames("JOHN O'BRIEN"))
        Assert.Equal("Mary McDonald", Common.FormatNames("mary mcdonald"))
        ' Mixed casing such as "DeShawn" or a lowercase "van" is kept exactly as typed.
        Assert.Equal("DeShawn van Dyke", Common.FormatNames("DeShawn van Dyke"))
    End Sub

    <Fact>
    Public Sub TitlesKeepCodesWithDigitsAndMixedWords()
        ' A word with digits, such as F150, keeps its casing, while "TRUCK" is recased.
        Assert.Equal("F150 Truck", Common.FormatStringTitle("F150 TRUCK"))
        Assert.Equal("Body Shop", Common.FormatStringTitle("body SHOP"))
        ' With True as the third argument, the mixed word iPhone is kept and the other words are
        ' title-cased; without it, the next call gives sentence case.
        Assert.Equal("The iPhone Case", Common.FormatSentence("THE iPhone CASE", Nothing, True))
        Assert.Equal("Call back tomorrow", Common.FormatSentence("CALL BACK TOMORROW", Nothing))
    End Sub
End Class
