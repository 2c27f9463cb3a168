' Parses an XML definition file into a two-item ArrayList holding the definition name and a list
' of fields. Each field is its own ArrayList of the NAME and TAG texts found inside a Field
' element. The two enums give the index positions for reading these lists.
Imports System.Xml
Friend Class Definitions
    Public Shared Function getDefinition(ByVal defFile As String) As ArrayList
        Dim defName As String
        Dim defItem As ArrayList
        Dim defList As New ArrayList
        ' The file path serves as the name when the file has no DEFINITION element.
        defName = defFile
        Dim reader As XmlReader
        Dim varList As New ArrayList
        reader = New XmlTextReader(defFile)

        ' ReadInnerXml already moves the reader past the element, so the next Read is skipped.
        Dim moved As Boolean = False
        While moved OrElse reader.Read()
            moved = False
            Select Case reader.NodeType
                Case XmlNodeType.Element
                    Select Case reader.Name
                        Case "DEFINITION"
                            defName = reader.ReadInnerXml.ToString : moved = True
                        Case "Field"
                            ' A Field start tag begins a fresh item. NAME and TAG then append to
                            ' it in document order, so index 0 is the name and index 1 the tag
                            ' only when NAME comes first.
                            defItem = New ArrayList
                        Case "NAME"
                            defItem.Add(reader.ReadInnerXml.ToString) : moved = True
                        Case "TAG"
                            defItem.Add(reader.ReadInnerXml.ToString) : moved = True
                    End Select
                Case XmlNodeType.EndElement
                    Select Case reader.Name
                        Case "Field"
                            ' The item joins the list only at the Field end tag, after all its
                            ' NAME and TAG children have been appended.
                            defList.Add(defItem)

                    End Select
            End Select
        End While
        reader.Close()

        varList.Add(defName)
        varList.Add(defList)
        Return varList
    End Function
    ''' <summary>
    ''' Index positions in the list returned by getDefinition: 0 holds the name string, 1 the field
    ''' list.
    ''' </summary>
    Enum DefinitionStructure As Integer
        DefName
        DefStuc
    End Enum

    ''' <summary>
    ''' Index positions inside each field item.
    ''' </summary>
    Enum DefinitionFieldStructure As Integer
        Name
        Tag
    End Enum
End Class
