''' <summary>
''' Pins crypt to fixed expected strings for encoding, decoding back, and empty input.
''' </summary>
Public Class CryptTests

    <Fact>
    Sub EnCodeRotatesAlongTheWholeAlphabet()
        ' Expects H to become U, o to become 1 and 9 to become M, with punctuation and spaces
        ' unchanged.
        Assert.Equal("Uryy1, j14yq Mk!", New crypt().EnCode("Hello, World 9X!"))
    End Sub

    <Fact>
    Sub DeCodeGivesTheOriginalBack()
        Assert.Equal("Hello, World 9X!", New crypt().DeCode("Uryy1, j14yq Mk!"))
    End Sub

    <Fact>
    Sub EmptyTextGivesEmptyText()
        Assert.Equal("", New crypt().EnCode(""))
        Assert.Equal("", New crypt().DeCode(""))
    End Sub

End Class
