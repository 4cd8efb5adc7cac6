''' <summary>
''' The settings tab, opened in a shown window on a header and its kernel object as the host does.
''' </summary>
Public Class TabHeaderTests
    Implements IDisposable

    ''' <summary>
    ''' Dispose runs after each fact and closes this window, so every test gets its own shown
    ''' window.
    ''' </summary>
    Private ReadOnly m_window As New Form
    Private ReadOnly m_kernel As New CLMKernel("fr-FR")
    Private ReadOnly m_obj As New CLMObject(m_kernel, "Header1")
    ''' <summary>
    ''' The colours and overlap differ from OBJHeader's defaults, so the open test can see that Init
    ''' loads them.
    ''' </summary>
    Private ReadOnly m_header As New OBJHeader(m_obj) With {.m_BackgroundColor1 = "GlobalColor2", .m_BackgroundColor2 = "GlobalColor3", .m_Overlap = True}
    Private ReadOnly m_tab As New TabHeader(m_header, m_obj)

    Public Sub New()
        m_window.Controls.Add(m_tab)
        ' Control.Visible only reports True once the parent window is shown, so the window is
        ' shown before Init for the visibility asserts to mean anything.
        m_window.Show()
        m_tab.Init()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_window.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Index 0 throws when no nested control has that name, which fails the test instead of
        ' returning Nothing.
        Return DirectCast(m_tab.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub OpenShowsTheHeaderWithoutUndo()
        ' The tab derives these two parts from the kernel's language "fr-FR".
        Assert.Equal({"fr", "FR"}, {m_tab.lang, m_tab.slang})
        Assert.Equal("GlobalColor2", m_tab.UcLibBackgroundColor1.Couleur)
        Assert.Equal("GlobalColor3", m_tab.UcLibBackgroundColor2.Couleur)
        Assert.Equal(0, Find(Of ComboBox)("cbBodyGradientStyle").SelectedIndex)
        Assert.False(m_tab.UcLibBackgroundColor2.Visible)
        Assert.True(Find(Of CheckBox)("chkOverlap").Checked)
        ' Loading the header's values into the controls must not push undo or reflect changes to
        ' the kernel.
        Assert.Empty(m_kernel.Calls)
    End Sub

    <Fact>
    Public Sub ColoursPushUndoBeforeTheyChange()
        Dim colourAtUndo As String = Nothing
        ' Told is raised inside Record, so this captures the header's colour at the moment the
        ' undo is pushed. "GlobalColor2" there proves the undo is taken before the field changes.
        AddHandler m_kernel.Told, Sub(entry) If entry.StartsWith("PushUndoModifyObject") Then colourAtUndo = m_header.m_BackgroundColor1

        ' Setting Couleur from code raises SettingChanged, so this takes the same path as a user's
        ' choice.
        m_tab.UcLibBackgroundColor1.Couleur = "GlobalColor5"
        Assert.Equal("GlobalColor2", colourAtUndo)
        Assert.Equal("GlobalColor5", m_header.m_BackgroundColor1)
        ' A colour change records no ReflectSizeChange, unlike the overlap change.
        Assert.Equal({"PushUndoModifyObject Header1 False", "ReflectPropertyChange Header1"}, m_kernel.Calls)

        m_tab.UcLibBackgroundColor2.Couleur = "GlobalColor6"
        Assert.Equal("GlobalColor6", m_header.m_BackgroundColor2)
        Assert.Equal("GlobalColor5", m_header.m_BackgroundColor1)
    End Sub

    <Fact>
    Public Sub GradientStyleShowsTheSecondColour()
        Dim styles As ComboBox = Find(Of ComboBox)("cbBodyGradientStyle")
        ' Style 3 is a gradient, so the second colour is shown. Going back to 0, a plain colour,
        ' hides it again.
        styles.SelectedIndex = 3
        Assert.Equal(3, m_header.m_GradientStyle)
        Assert.True(m_tab.UcLibBackgroundColor2.Visible)

        styles.SelectedIndex = 0
        Assert.False(m_tab.UcLibBackgroundColor2.Visible)
    End Sub

    <Fact>
    Public Sub OverlapRefreshesAndRegenerates()
        Find(Of CheckBox)("chkOverlap").Checked = False
        Assert.False(m_header.m_Overlap)
        ' Overlap also reflects a size change, after the undo and the property change.
        Assert.Equal({"PushUndoModifyObject Header1 False", "ReflectPropertyChange Header1", "ReflectSizeChange Header1"}, m_kernel.Calls)
        Assert.DoesNotContain("position:absolute", m_obj.html)

        Find(Of CheckBox)("chkOverlap").Checked = True
        Assert.Contains("position:absolute", m_obj.html)
    End Sub

    <Fact>
    Public Sub ResetBindsTheTabToAnotherHeader()
        Dim obj2 As New CLMObject(m_kernel, "Header2")
        Dim header2 As New OBJHeader(obj2) With {.m_GradientStyle = 4}
        ' After Reset the controls show header2's values: the default colour GlobalColor1 and
        ' radial style 4, which needs the second colour.
        m_tab.Reset(header2, obj2)
        Assert.Equal("GlobalColor1", m_tab.UcLibBackgroundColor1.Couleur)
        Assert.Equal(4, Find(Of ComboBox)("cbBodyGradientStyle").SelectedIndex)
        Assert.True(m_tab.UcLibBackgroundColor2.Visible)

        Find(Of CheckBox)("chkOverlap").Checked = True
        Assert.True(header2.m_Overlap)
        Assert.Equal("PushUndoModifyObject Header2 False", m_kernel.Calls(0))
        Assert.Equal("GlobalColor2", m_header.m_BackgroundColor1)
    End Sub

End Class
