' Builds a tab for editing a footer's background colours, gradient style and overlap flag. The
' constructor takes the kernel from the wrapped object, splits the application language into two
' parts and initializes the designer controls. Init fills the controls from the footer once,
' guarded by m_blnInitDone, and Reset clears that flag so the same tab can be reused for another
' footer. Each change handler returns early until initialization is done. After that, each handler
' pushes an undo snapshot before writing the new value to the footer and asking the kernel to show
' the change.
Imports LMWebCreatorKernelRes11

Public Class TabFooter

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '   Member Variables
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public m_objwrp As LMHypKernelWrp11.CLMObject
    Public m_Footer As OBJFooter
    Public m_kernel As LMHypKernelWrp11.CLMKernel

    ''' <summary>
    ''' Language and sub-language parts taken from the application language in the constructor.
    ''' </summary>
    Public lang As String
    Public slang As String

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '   Class Contructor
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub New(ByVal objmanage As OBJFooter, ByVal obj As LMHypKernelWrp11.CLMObject)
        MyBase.New()

        Dim lang As String
        Dim lang_slang() As String

        m_Footer = objmanage
        m_objwrp = obj
        ' The kernel is obtained only here; Reset swaps the footer and object but keeps this
        ' kernel.
        m_objwrp.GetKernel(m_kernel)
        m_kernel.GetAppliactionLanguage(lang)
        ' The language must contain a hyphen: "fr-FR" gives lang "fr" and slang "FR", while a
        ' value with no hyphen leaves one element and index 1 throws.
        lang_slang = lang.Split("-")
        ' Me is needed because the local lang declared above hides the field of the same name.
        Me.lang = lang_slang(0)
        Me.slang = lang_slang(1)
        'Cette section est requise par le Concepteur Windows Form.
        InitializeComponent()
        ' Runs after InitializeComponent, since the controls must exist before the kernel-based
        ' setup can reach them.
        VBHelpers.LMInitControls(Me.Controls, m_kernel)
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '   Class Init
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Init()

        If m_blnInitDone = True Then
            Exit Sub
        End If

        ' The name/alt control is disabled but still initialized with the footer's preset name.
        Me.UcManageNameAndAlt1.Enabled = False
        UcManageNameAndAlt1.Init(m_kernel, m_objwrp, m_Footer.GetPresetName)
        UcLibBackgroundColor1.Init(m_kernel)
        UcLibBackgroundColor2.Init(m_kernel)

        FillFooterTab()

        ' The flag is raised only after FillFooterTab, so the change events fired while filling
        ' the controls hit the early exits in the handlers and push no undo entries.
        m_blnInitDone = True

    End Sub

    Private m_blnInitDone As Boolean = False


    ''' <summary>
    ''' Clearing the flag first is what lets Init refill the controls; without it, Init would exit
    ''' at once and show the old footer's values.
    ''' </summary>
    Public Sub Reset(ByVal objmanage As OBJFooter, ByVal obj As LMHypKernelWrp11.CLMObject)
        m_blnInitDone = False
        m_Footer = objmanage
        m_objwrp = obj
        Init()
    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '   Redraw object
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub RedrawObject()
        ' Used only by the overlap handler; it reports both a property and a size change, then
        ' regenerates the footer, which is heavier than the ReflectPropertyChange used for the
        ' colours.
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
        m_kernel.ReflectSizeChange(m_objwrp.objectname)
        m_Footer.ReGenerate()
    End Sub


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '  Function to set comboboxes values
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub setGradientVisibility()

        ' Check if one of the Combo Border Gradient Color's is activated
        If Me.m_Footer.m_GradientStyle = 0 Then
            Me.UcLibBackgroundColor2.Visible = False
        Else
            Me.UcLibBackgroundColor2.Visible = True
        End If

    End Sub

    Private Sub FillFooterTab()

        'Bkgnd tab
        UcLibBackgroundColor1.Couleur = Me.m_Footer.m_BackgroundColor1

        Me.FooterGradient.Visible = True

        UcLibBackgroundColor2.Couleur = Me.m_Footer.m_BackgroundColor2
        ' The stored style is used directly as a list index, so it must lie within the combo box's
        ' items.
        cbBodyGradientStyle.SelectedIndex = Me.m_Footer.m_GradientStyle
        setGradientVisibility()

        chkOverlap.Checked = Me.m_Footer.m_Overlap

    End Sub

    Private Sub UcLibBackgroundColor1_SettingChanged() Handles UcLibBackgroundColor1.SettingChanged
        If Not Me.m_blnInitDone Then Exit Sub

        ' Snapshot before the change, so undo restores the previous colour.
        m_kernel.PushUndoModifyObject(m_objwrp, False)
        Me.m_Footer.m_BackgroundColor1 = UcLibBackgroundColor1.Couleur
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
    End Sub

    Private Sub UcLibBackgroundColor2_SettingChanged() Handles UcLibBackgroundColor2.SettingChanged
        If Not Me.m_blnInitDone Then Exit Sub

        m_kernel.PushUndoModifyObject(m_objwrp, False)
        Me.m_Footer.m_BackgroundColor2 = UcLibBackgroundColor2.Couleur
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
    End Sub

    Private Sub cbBodyGradientStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbBodyGradientStyle.SelectedIndexChanged

        If Not Me.m_blnInitDone Then Exit Sub

        m_kernel.PushUndoModifyObject(m_objwrp, False)
        Me.m_Footer.m_GradientStyle = cbBodyGradientStyle.SelectedIndex
        m_kernel.ReflectPropertyChange(m_objwrp.objectname)
        ' Called after the footer is updated, so selecting style 0 hides the second colour picker
        ' at once.
        setGradientVisibility()
    End Sub

    Private Sub chkOverlap_CheckedChanged(sender As Object, e As EventArgs) Handles chkOverlap.CheckedChanged

        If Not Me.m_blnInitDone Then Exit Sub

        m_kernel.PushUndoModifyObject(m_objwrp, False)
        Me.m_Footer.m_Overlap = Me.chkOverlap.Checked

        ' Overlap may change the footer's size, so a full redraw with regeneration runs here
        ' instead of a property-only refresh.
        Me.RedrawObject()

    End Sub

End Class
