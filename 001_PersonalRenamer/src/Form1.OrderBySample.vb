Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sorts three sample entries by Age in ascending order and shows them in a message box, so the
    ''' expected lines are "Whiskers - 1", "Boots - 4", "Barley - 8". It reads and changes no form
    ''' state.
    ''' </summary>
    Public Sub OrderByEx1()
        ' Create an array of Pet structures.
        Dim enumerable As Pet() = {New Pet With {.Name = "Barley", .Age = 8},
                                   New Pet With {.Name = "Boots", .Age = 4},
                                   New Pet With {.Name = "Whiskers", .Age = 1}}

        ' Call OrderBy method to return all elements sorted
        ' in ascending order by property value.
        Dim query As System.Collections.Generic.IEnumerable(Of Pet) =
            enumerable.OrderBy(Function(pet) pet.Age)

        ' Display the contents of the Pet structure.
        Dim output As New System.Text.StringBuilder

        ' Render the query results.
        For Each element In query
            ' OrderBy is deferred, so the sort actually runs when this loop first enumerates the
            ' query. AppendLine ends every entry with a line break, including the last one.
            output.AppendLine(element.Name & " - " & CType(element.Age, String))
        Next
        ' MsgBox is modal and blocks the calling thread until the user closes it.
        MsgBox(output.ToString)
    End Sub

    Public Structure Pet
        Public Name As String
        Public Age As Integer
    End Structure

End Class
