Public Class DeclarerTests

    ''' <summary>
    ''' finalResult ordered by DescComparer puts the larger number first, whatever the string order.
    ''' </summary>
    <Fact>
    Public Sub DescComparerOrdersSizeKeysLargestFirst()
        Dim result As New SortedDictionary(Of String, List(Of String))(New DescComparer)
        For Each key In {"20", "100", "3", "2000"}
            result.Add(key, New List(Of String))
        Next
        Assert.Equal({"2000", "100", "20", "3"}, result.Keys)
        Assert.Throws(Of InvalidCastException)(Sub() result.Add("size", New List(Of String)))
    End Sub

    ''' <summary>
    ''' Every list is lowercase and dot-bounded, so a "." &amp; ext &amp; "." lookup finds an entry,
    ''' in each list that holds it.
    ''' </summary>
    <Fact>
    Public Sub ExtensionListsAreFoundByDotBoundedLookup()
        For Each list In {AUDIO, VIDEOS, IMAGES, DOCS, APPS, COMED}
            Assert.StartsWith(".", list)
            Assert.EndsWith(".", list)
            Assert.Equal(list.ToLowerInvariant(), list)
        Next
        Assert.Contains(".mod.", AUDIO)
        Assert.Contains(".mod.", VIDEOS)
        Assert.Contains(".tar.", DOCS)
        Assert.Contains(".tar.", COMED)
        Assert.DoesNotContain(".mod.", DOCS)
    End Sub

End Class
