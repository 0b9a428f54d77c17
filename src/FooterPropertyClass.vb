' Exposes a footer object's settings to a property grid, so edits made in the grid go straight to
' the wrapped kernel object. The constructor hands the kernel object to the inherited base before
' anything else, and the inherited m_object and m_kernel members serve the get/set pairs. Setters
' for the height settings record an undo entry holding the old value before they assign, then
' recompute the layout of floating boxes. The padding and child-alignment members only place
' inherited values under a category, while a set of read-only constants keeps margin, position and
' width entries out of the grid.
Imports LMWebCreatorKernelRes11

Public Class FooterPropertyClass
    Inherits LMWebCreatorKernelRes11.ClassBasePropertiesObject

    ''' <summary>
    ''' Set once, from the constructor's manobjet argument.
    ''' </summary>
    Private m_Footer As OBJFooter = Nothing

    Public Sub New(ByVal objet As LMHypKernelWrp11.CLMObject, ByVal manobjet As KernelManageObject.CLMManageObject)
        MyBase.new()
        ' The wrapped object reaches the base class before the managing object is stored.
        SetObjectBase(objet)
        m_Footer = manobjet
    End Sub

#Region "Dimensions"

    ''' <summary>
    ''' Shown in the grid under the dimensions category, with the true/false converter controlling
    ''' how the Boolean is displayed and parsed.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_DIMENSIONS")> _
    <System.ComponentModel.TypeConverter(GetType(TrueFalseConverter))> _
    Public Property AutoHeight() As Boolean
        Get
            Return m_object.autoheight
        End Get
        Set(ByVal Value As Boolean)
            ' The undo entry captures the current value before the assignment, so undoing restores
            ' the earlier height mode; because it sits outside the Try, the entry is recorded even
            ' when the assignment below throws.
            m_kernel.PushUndoPropertyBoolean(m_object.objectname, "autoheight", m_object.autoheight, True)
            Try
                m_object.autoheight = Value
                ' Floating boxes are re-placed only when the assignment succeeded; an exception
                ' from either line is discarded, so a failed set changes nothing visible and
                ' reports nothing.
                m_kernel.PlaceFloatingBoxs()
            Catch
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the grid but still settable from code; the value travels as a String to and from
    ''' min_height.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    <GlobalizedCategoryAttribute("CAT_DIMENSIONS")> _
    Public Property MinHeight() As String
        Get
            Return m_object.min_height
        End Get
        Set(ByVal Value As String)
            ' Same order as AutoHeight: the old value goes on the undo stack first, then the
            ' assignment and relayout run under a Try that swallows failures.
            m_kernel.PushUndoPropertyLong(m_object.objectname, "min_height", m_object.min_height, True)
            Try
                m_object.min_height = Value
                m_kernel.PlaceFloatingBoxs()
            Catch
            End Try
        End Set
    End Property
#End Region

#Region "Alignment"
    ''' <summary>
    ''' The padding and child-alignment overrides add no logic of their own: each get and set
    ''' forwards unchanged to the base member, and the attributes only place the value under the
    ''' children-alignment category.
    ''' </summary>
    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property Padding() As Integer
        Get
            Return MyBase.Padding
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property Padding_Left() As Integer
        Get
            Return MyBase.Padding_Left
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Left = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property Padding_Top() As Integer
        Get
            Return MyBase.Padding_Top
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Top = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property Padding_Right() As Integer
        Get
            Return MyBase.Padding_Right
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Right = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property Padding_Bottom() As Integer
        Get
            Return MyBase.Padding_Bottom
        End Get
        Set(ByVal Value As Integer)
            MyBase.Padding_Bottom = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(True)> _
    <GlobalizedCategoryAttribute("CAT_CHILDREN_ALIGNMENT")> _
    Overrides Property IsChildsAlign() As String
        Get
            Return MyBase.IsChildsAlign
        End Get
        Set(ByVal Value As String)
            MyBase.IsChildsAlign = Value
        End Set
    End Property
#End Region

#Region "Hidden Properties"

    ''' <summary>
    ''' These read-only members are hidden from the grid and return constant values, so a margin,
    ''' clear, floating, position or width setting is never read from or written to the footer
    ''' through this class.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Margin() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Margin_Left() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Margin_Top() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Margin_Right() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Margin_Bottom() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Clear() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Floating() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property X() As String
        Get
            Return ""
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Y() As String
        Get
            Return ""
        End Get
    End Property


    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Width() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Both flags always read False and have no setter.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsFullWidth() As Boolean
        Get
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property Maximize() As Boolean
        Get
            Return False
        End Get
    End Property
#End Region
End Class
