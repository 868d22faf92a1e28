Imports lordatia

''' <summary>
''' Checks the array helpers case by case: removing one position, appending with an optional
''' duplicate check, removing every match, and saving the list to the AppsBlocked setting and
''' reading it back, whose cases share that setting and so run in order in one test.
''' </summary>
Public Class ArrayOperationsTests

    ''' <summary>
    ''' Returns its own parameter, so the result shows only because DeleteElementAt replaces the
    ''' array through that variable.
    ''' </summary>
    Private Shared Function DeletedAt(ByVal items As String(), ByVal position As Integer) As String()
        ArrayOperations.DeleteElementAt(items, position)
        Return items
    End Function

    Private Shared Function Added(ByVal items As String(), ByVal element As String, Optional ByVal avoidDuplicates As Boolean = False) As String()
        ArrayOperations.AddElement(items, element, avoidDuplicates)
        Return items
    End Function

    Private Shared Function SavedAndReadBack(ByVal items As String()) As String()
        ArrayOperations.SaveToFile(items, "")
        Return ArrayOperations.ReadFromFile("")
    End Function

    <Fact>
    Public Sub DeleteElementAtRemovesOnePosition()
        Assert.Null(DeletedAt(Nothing, 0))
        ' Removing the only element leaves Nothing, not an empty array.
        Assert.Null(DeletedAt({"a"}, 0))
        Assert.Equal({"b"}, DeletedAt({"a", "b"}, 0))
        Assert.Equal({"a"}, DeletedAt({"a", "b"}, 1))
        Assert.Equal({"a", "c", "d"}, DeletedAt({"a", "b", "c", "d"}, 1))
        Assert.Equal({"a", "b", "c"}, DeletedAt({"a", "b", "c", "d"}, 3))
        ' A position past the end or below zero leaves the array unchanged.
        Assert.Equal({"a", "b", "c"}, DeletedAt({"a", "b", "c"}, 3))
        Assert.Equal({"a", "b", "c"}, DeletedAt({"a", "b", "c"}, -1))
    End Sub

    <Fact>
    Public Sub AddElementAppendsAndCanAvoidDuplicates()
        Assert.Equal({"x"}, Added(Nothing, "x"))
        ' Nothing and an empty array both grow to one element.
        Assert.Equal({"x"}, Added(New String() {}, "x"))
        Assert.Equal({"a", "x"}, Added({"a"}, "x"))
        Assert.Equal({"a", "b", "x"}, Added({"a", "b"}, "x"))
        Assert.Equal({"a", "b", "a"}, Added({"a", "b"}, "a"))
        Assert.Equal({"a", "b"}, Added({"a", "b"}, "a", True))
        Assert.Equal({"a", "b", "x"}, Added({"a", "b"}, "x", True))
    End Sub

    <Fact>
    Public Sub DeleteElementRemovesEveryMatch()
        Dim items = {"a", "b", "a", "c", "a"}
        ' The matches are removed both from the returned array and from items itself.
        Assert.Equal({"b", "c"}, ArrayOperations.deleteElement(items, "a"))
        Assert.Equal({"b", "c"}, items)
        Assert.True(ArrayOperations.ElementExist(items, "c"))
        Assert.False(ArrayOperations.ElementExist(items, "a"))
        Assert.False(ArrayOperations.ElementExist(Nothing, "a"))
    End Sub

    <Fact>
    Public Sub SavesTheListToTheSettingAndReadsItBack()
        ' Empty and space-only entries are dropped, and the rest is stored joined by a pipe, here
        ' "a|b".
        Assert.Equal({"a", "b"}, SavedAndReadBack({"a", " ", "b", ""}))
        Assert.Equal("a|b", lordatia.My.MySettings.Default.AppsBlocked)
        ' A single item reads back followed by an empty entry.
        Assert.Equal({"a", ""}, SavedAndReadBack({"a"}))
        Assert.Equal({"a", "b", "c"}, SavedAndReadBack({"a", "b", "c"}))
        ' A failed save shows a message that waits for a click, so the save runs aside and must end.
        Assert.True(Tasks.Task.Run(Sub() ArrayOperations.SaveToFile({"a", "b"}, "", ",")).Wait(10000))
        Assert.Equal({"a", "b"}, ArrayOperations.ReadFromFile("", ","))
    End Sub

End Class
