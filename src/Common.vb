Imports System.Security.Cryptography
Imports DevComponents.AdvTree
Imports System.Runtime.CompilerServices

Friend Module Common

    ''' <summary>
    ''' Returns a unique tree node format identifier.
    ''' It can be like:
    ''' TN_00
    ''' TN_00_A2
    ''' TN_00_A2_01
    ''' TN_00_A2_01_51
    ''' </summary>
    ''' <param name="node">The node from which the identifier should be generated. If <c>Nothing</c>, an empty string is returned.</param>
    <Extension()>
    Public Function createNodeID(ByVal node As Node) As String
        If node Is Nothing Then Return ""
        ' Recurses up through the parents, so each tree level adds one underscore-separated
        ' segment; a root node yields TN_ followed by its own index segment.
        Return If(node.Parent Is Nothing, "TN_", node.Parent.createNodeID & "_") & StringFormatter.ByteToString(node.Index)
    End Function


End Module
