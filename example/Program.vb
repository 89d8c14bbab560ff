''' <summary>
''' Wraps each command-line argument in an Item added to an ItemCollection, printing each change
''' event, then lists the items as checkbox lines. Item handlers attach after Add, so only the two
''' assignments print.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim items As New ItemCollection()
        AddHandler items.CollectionChanged, Sub(s, e) Console.WriteLine("CollectionChanged: " & e.Action.ToString())
        For Each arg In args
            Dim item As New Item()
            items.Add(item)
            AddHandler item.PropertyChanged, Sub(s, e) Console.WriteLine("PropertyChanged: " & e.PropertyName)
            item.Property1 = arg
            item.Property2 = True
        Next
        For Each item In items
            Console.WriteLine(If(item.Property2, "[x] ", "[ ] ") & item.Property1)
        Next
    End Sub
End Module
