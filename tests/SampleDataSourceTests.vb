''' <summary>
''' Records the events that Item and ItemCollection raise and compares them with the expected order.
''' Reassigning an equal value must raise nothing, while String.Empty followed by Nothing must raise
''' twice, so the two count as different. One Add and one Remove must give exactly those two
''' actions.
''' </summary>
Public Class SampleDataSourceTests
    <Fact>
    Public Sub ItemReportsOnlyRealChanges()
        Dim item As New Item()
        Dim names As New List(Of String)
        AddHandler item.PropertyChanged, Sub(s, e) names.Add(e.PropertyName)
        item.Property1 = "A"
        item.Property1 = "A"
        item.Property2 = True
        item.Property2 = True
        item.Property1 = String.Empty
        item.Property1 = Nothing
        Assert.Equal({"Property1", "Property2", "Property1", "Property1"}, names)
    End Sub

    <Fact>
    Public Sub CollectionReportsAddAndRemove()
        Dim items As New ItemCollection()
        Dim actions As New List(Of NotifyCollectionChangedAction)
        AddHandler items.CollectionChanged, Sub(s, e) actions.Add(e.Action)
        Dim item As New Item()
        items.Add(item)
        items.Remove(item)
        Assert.Equal({NotifyCollectionChangedAction.Add, NotifyCollectionChangedAction.Remove}, actions)
    End Sub
End Class
