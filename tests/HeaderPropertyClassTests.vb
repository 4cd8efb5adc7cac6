''' <summary>
''' The property grid source, made on a kernel object and its OBJHeader as the host does.
''' </summary>
Public Class HeaderPropertyClassTests

    ''' <summary>
    ''' xUnit builds a new instance of the test class for each fact, so every test starts with a
    ''' fresh kernel whose Calls list is empty and a fresh Header1 object.
    ''' </summary>
    Private ReadOnly m_kernel As New CLMKernel("en-US")
    Private ReadOnly m_obj As New CLMObject(m_kernel, "Header1")
    ''' <summary>
    ''' The grid source wraps the same m_obj, so its writes appear in m_obj's fields and its kernel
    ''' calls appear in m_kernel.Calls.
    ''' </summary>
    Private ReadOnly m_grid As New HeaderPropertyClass(m_obj, New OBJHeader(m_obj))

    <Fact>
    Public Sub AutoHeightPushesTheOldValueAndPlacesBoxes()
        m_grid.AutoHeight = True
        Assert.True(m_obj.autoheight)
        ' Assert.Equal compares the whole sequence in order. The undo entry must come first and
        ' carry the old value False and the flag True, and PlaceFloatingBoxs must follow it, with
        ' no other call recorded.
        Assert.Equal({"PushUndoPropertyBoolean Header1 autoheight False True", "PlaceFloatingBoxs"}, m_kernel.Calls)
    End Sub

    <Fact>
    Public Sub MinHeightKeepsItsValueOnText()
        m_grid.MinHeight = "40"
        Assert.Equal(40, m_obj.min_height)
        ' "abc" does not parse, so min_height stays at 40 and the getter returns that number as
        ' the text "40".
        m_grid.MinHeight = "abc"
        Assert.Equal("40", m_grid.MinHeight)
    End Sub

    <Fact>
    Public Sub PaddingsAndAlignmentReachTheObject()
        m_grid.Padding = 1
        m_grid.Padding_Left = 2
        m_grid.Padding_Top = 3
        m_grid.Padding_Right = 4
        m_grid.Padding_Bottom = 5
        m_grid.IsChildsAlign = "center"
        Assert.Equal({1, 2, 3, 4, 5}, {m_obj.padding, m_obj.padding_left, m_obj.padding_top, m_obj.padding_right, m_obj.padding_bottom})
        Assert.Equal("center", m_obj.childs_align)
    End Sub

    <Fact>
    Public Sub GridOffersOnlyTheHeadersProperties()
        ' The Browsable filter keeps only the properties the PropertyGrid lists. MinHeight is
        ' missing from the expected names, so it can be set from code but is hidden from the grid.
        Dim names = TypeDescriptor.GetProperties(m_grid, {BrowsableAttribute.Yes}).Cast(Of PropertyDescriptor)().Select(Function(p) p.Name)
        ' Ordinal sorting makes the check independent of declaration order. "Padding" sorts before
        ' "Padding_Bottom" because it is a prefix of it.
        Assert.Equal({"AutoHeight", "IsChildsAlign", "Padding", "Padding_Bottom", "Padding_Left", "Padding_Right", "Padding_Top"}, names.OrderBy(Function(n) n, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub OtherManageObjectIsRefused()
        ' Any manage object that is not an OBJHeader makes the constructor throw
        ' InvalidCastException.
        Assert.Throws(Of InvalidCastException)(Function() New HeaderPropertyClass(m_obj, New KernelManageObject.CLMManageObject()))
    End Sub

End Class

Public Class OBJHeaderTests

    <Theory>
    <InlineData(0, "background:var(--GlobalColor1);")>
    <InlineData(1, "background:linear-gradient(to bottom, var(--GlobalColor1), var(--GlobalColor2));")>
    <InlineData(2, "background:linear-gradient(to right, var(--GlobalColor1), var(--GlobalColor2));")>
    <InlineData(3, "background:linear-gradient(to bottom right, var(--GlobalColor1), var(--GlobalColor2));")>
    <InlineData(4, "background:radial-gradient(var(--GlobalColor1), var(--GlobalColor2));")>
    Public Sub ReGenerateDrawsEachStyle(style As Integer, expected As String)
        Dim obj As New CLMObject(New CLMKernel("en-US"), "Header1")
        ' The second colour is set apart from the default GlobalColor1 so each gradient's two
        ' stops can be told apart. m_Overlap keeps its default False, so no position rules are
        ' appended.
        Dim header As New OBJHeader(obj) With {.m_BackgroundColor2 = "GlobalColor2", .m_GradientStyle = style}
        header.ReGenerate()
        Assert.Equal("<div id=""Header1"" style=""" & expected & """></div>", obj.html)
    End Sub

End Class
