' Options tab for a header object: it loads the header's background colours, gradient style and
' overlap flag into controls. It then writes each user edit back to the header, recording an undo
' snapshot first and asking the kernel to reflect the change. The init flag separates loading from
' editing, so filling the controls does not itself count as an edit.
Option Strict Off
Option Explicit On

Imports LMWebCreatorKernelRes11

Public Class TabHeader

    Public m_objwrp As LMHypKernelWrp11.CLMObject
    Public m_Header As OBJHeader
    Public m_kernel As LMHypKernelWrp11.CLMKernel
    Public lang As String
    Public slang As String
    Dim m_blnInitDone As Boolean = False

    ''' <summary>
    ''' The application language is expected as "xx-YY": "fr-FR" gives lang "fr" and slang "FR". A
    ''' string without a hyphen makes the index 1 access throw.
    ''' </summary>
    Public Sub New(objmanage As OBJHeader, obj As LMHypKernelWrp11.CLMObject)

        Dim s As String
        Dim LangSplitted() As String

        m_Header = objmanage
        m_objwrp = obj
        m_objwrp.GetKernel(m_kernel)
        m_kernel.GetAppliactionLanguage(s)
        LangSplitted = s.Split("-"c)
        lang = LangSplitted(0)
        slang = LangSplitted(1)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LMInitControls(Me.Controls)
      
    End Sub
    Public Sub Init()
        If (m_blnInitDone) Then
            Exit Sub
        End If

        UcManageNameAndAlt1.Enabled = False
        UcManageNameAndAlt1.Init(m_kernel, m_objwrp, m_Header.GetPresetName())

        UcLibBackgroundColor1.Init(m_kernel)
        UcLibBackgroundColor2.Init(m_kernel)

        ' The flag is set only after the controls are filled. The change handlers return early
        ' while it is False, so they ignore the events raised by this programmatic filling.
        FillHeaderTab()
        m_blnInitDone = True
    End Sub

    Public Sub Reset(objmanage As OBJHeader, obj As LMHypKernelWrp11.CLMObject)

        ' Clearing the flag lets Init run again for the new header and fill the controls anew.
        m_blnInitDone = False
        m_Header = objmanage
        m_objwrp = obj
        Init()

    End Sub


    Private Sub RedrawObject()

        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
        m_kernel.ReflectSizeChange(m_objwrp.objectname)
        m_Header.ReGenerate()

    End Sub

    Private Sub setGradientVisibility()
        ' Style 0 means no gradient, so the second colour is hidden; any other style shows it.
        If (m_Header.m_GradientStyle = 0) Then
            UcLibBackgroundColor2.Visible = False
        Else
            UcLibBackgroundColor2.Visible = True
        End If

    End Sub
    Private Sub FillHeaderTab()

        UcLibBackgroundColor1.Couleur = m_Header.m_BackgroundColor1

        HeaderGradient.Visible = True

        UcLibBackgroundColor2.Couleur = m_Header.m_BackgroundColor2
        ' The combo index is used directly as the stored style number, so the item order must
        ' match the style values.
        cbBodyGradientStyle.SelectedIndex = m_Header.m_GradientStyle
        setGradientVisibility()


        chkOverlap.Checked = m_Header.m_Overlap

    End Sub

    Private Sub UcLibBackgroundColor1_SettingChanged() Handles UcLibBackgroundColor1.SettingChanged

        If (Not (m_blnInitDone)) Then
            Exit Sub
        End If
        ' The object is snapshotted for undo before the colour is overwritten, so the undo entry
        ' holds the previous state.
        m_kernel.PushUndoModifyObject(m_objwrp, False)
        m_Header.m_BackgroundColor1 = UcLibBackgroundColor1.Couleur
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)

    End Sub
    Private Sub UcLibBackgroundColor2_SettingChanged() Handles UcLibBackgroundColor2.SettingChanged

        If (Not (m_blnInitDone)) Then
            Exit Sub
        End If
        m_kernel.PushUndoModifyObject(m_objwrp, False)
        m_Header.m_BackgroundColor2 = UcLibBackgroundColor2.Couleur
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)

    End Sub
    Private Sub cbBodyGradientStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBodyGradientStyle.SelectedIndexChanged

        If (Not (m_blnInitDone)) Then
            Exit Sub
        End If

        m_kernel.PushUndoModifyObject(m_objwrp, False)
        m_Header.m_GradientStyle = cbBodyGradientStyle.SelectedIndex
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
        setGradientVisibility()

    End Sub

    Private Sub chkOverlap_CheckedChanged(sender As Object, e As EventArgs) Handles chkOverlap.CheckedChanged

        If (Not (m_blnInitDone)) Then
            Exit Sub
        End If
        m_kernel.PushUndoModifyObject(m_objwrp, False)
        m_Header.m_Overlap = chkOverlap.Checked
        ' Unlike the colour and gradient handlers, overlap goes through RedrawObject, which also
        ' reflects a size change and regenerates the header.
        RedrawObject()

    End Sub

End Class
