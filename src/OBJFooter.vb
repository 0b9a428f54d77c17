''' <summary>
''' The footer object: its background and overlap settings, and the style generated from them.
''' </summary>
Public Class OBJFooter
    Inherits KernelManageObject.CLMManageObject

    Public m_BackgroundColor1 As String = "GlobalColor1"
    Public m_BackgroundColor2 As String = "GlobalColor1"
    ' 0 none (-1 when nothing is chosen), 1 to 4 the gradient directions of the tab's list.
    Public m_GradientStyle As Integer = 0
    Public m_Overlap As Boolean = False
    ' What ReGenerate built from the settings above.
    Public m_GeneratedStyle As String = ""

    Private m_PresetName As String

    Public Sub New(ByVal presetName As String)
        m_PresetName = presetName
    End Sub

    Public Function GetPresetName() As String
        Return m_PresetName
    End Function

    Public Sub ReGenerate()
        Dim directions() As String = {"to bottom", "to right", "to top", "to left"}

        If m_GradientStyle <= 0 Then
            m_GeneratedStyle = "background-color: " & m_BackgroundColor1 & ";"
        Else
            m_GeneratedStyle = "background: linear-gradient(" & directions(m_GradientStyle - 1) & ", " & m_BackgroundColor1 & ", " & m_BackgroundColor2 & ");"
        End If

        ' Overlapping, the footer lies over the bottom of the page content; otherwise it follows it.
        If m_Overlap Then
            m_GeneratedStyle &= " position: absolute; bottom: 0;"
        Else
            m_GeneratedStyle &= " position: static;"
        End If
    End Sub

End Class
