''' <summary>
''' Manage object of one header: it holds the header's background and overlap settings and builds
''' the header's HTML from them. The host makes one for each header object.
''' </summary>
Public Class OBJHeader
    Inherits KernelManageObject.CLMManageObject

    ''' <summary>Names of the site's global colours, as UCLibColorCombo.Couleur holds them.</summary>
    Public m_BackgroundColor1 As String = "GlobalColor1"
    Public m_BackgroundColor2 As String = "GlobalColor1"
    ''' <summary>0 plain colour, 1 vertical, 2 horizontal, 3 diagonal, 4 radial gradient.</summary>
    Public m_GradientStyle As Integer = 0
    Public m_Overlap As Boolean = False

    Private Const PresetName As String = "Header"
    Private ReadOnly m_objwrp As LMHypKernelWrp11.CLMObject

    Public Sub New(obj As LMHypKernelWrp11.CLMObject)
        m_objwrp = obj
    End Sub

    Public Function GetPresetName() As String
        Return PresetName
    End Function

    ''' <summary>
    ''' Rebuilds the header's HTML from its settings and hands it to the kernel object, where the
    ''' host renders it.
    ''' </summary>
    Public Sub ReGenerate()
        ' The page declares each global colour as a CSS custom property of the same name.
        Dim color1 As String = "var(--" & m_BackgroundColor1 & ")"
        Dim stops As String = color1 & ", var(--" & m_BackgroundColor2 & "))"
        Dim background As String
        Select Case m_GradientStyle
            Case 1
                background = "linear-gradient(to bottom, " & stops
            Case 2
                background = "linear-gradient(to right, " & stops
            Case 3
                background = "linear-gradient(to bottom right, " & stops
            Case 4
                background = "radial-gradient(" & stops
            Case Else
                background = color1
        End Select

        Dim style As String = "background:" & background & ";"
        If m_Overlap Then
            ' Out of the page flow, so the content below moves up and slides under the header.
            style &= "position:absolute;top:0;left:0;right:0;z-index:1;"
        End If
        m_objwrp.html = "<div id=""" & m_objwrp.objectname & """ style=""" & style & """></div>"
    End Sub

End Class
