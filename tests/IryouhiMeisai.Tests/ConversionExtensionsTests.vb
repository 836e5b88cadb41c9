Imports IryouhiMeisai.Print

''' <summary>
''' 003: 列挙値と XML/表示文字列の変換.
''' </summary>
Public Class ConversionExtensionsTests

    ''' <summary>
    ''' Each listed chroma value written with ToXmlValue and read back with ToChromaTypeFromXml must
    ''' give the same value. A Nothing string is expected to read as Zero. Casting 7 makes a value
    ''' outside the enumeration, and writing it must throw InvalidOperationException.
    ''' </summary>
    <Fact>
    Public Sub ColourLabelsRoundTripAndAnyOtherTextIsMonochrome()
        Assert.Equal(ChromaTypes.NonZero, ChromaTypes.NonZero.ToXmlValue().ToChromaTypeFromXml())
        Assert.Equal(ChromaTypes.Zero, ChromaTypes.Zero.ToXmlValue().ToChromaTypeFromXml())
        Assert.Equal(ChromaTypes.Zero, CType(Nothing, String).ToChromaTypeFromXml())
        Assert.Throws(Of InvalidOperationException)(Function() CType(7, ChromaTypes).ToXmlValue())
    End Sub

    ''' <summary>
    ''' Each listed sheet category has its own fixed display text. The cast value 9 has no text of
    ''' its own, so ToDisplayText must throw rather than fall back to some default.
    ''' </summary>
    <Fact>
    Public Sub SheetCategoriesHaveDisplayTextsAndAnUnlistedValueThrows()
        Assert.Equal("提出帳票", SheetCategories.MainDocument.ToDisplayText())
        Assert.Equal("提出帳票(別紙)", SheetCategories.ItemAdditional.ToDisplayText())
        Assert.Equal("参考資料", SheetCategories.Reference.ToDisplayText())
        Assert.Throws(Of InvalidOperationException)(Function() CType(9, SheetCategories).ToDisplayText())
    End Sub

End Class
