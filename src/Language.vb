''' <summary>
''' The texts of the tool, from Language.resx.
''' </summary>
Public Class l
    Private Shared m_Language As Resources.ResourceManager

    Public Shared ReadOnly Property Language As Resources.ResourceManager
        Get
            If m_Language Is Nothing Then m_Language = New Resources.ResourceManager("LEDTool5.Language", GetType(l).Assembly)
            Return m_Language
        End Get
    End Property
End Class

''' <summary>
''' Names the tool uses in the drawing and in the settings file: the first ";" field of an LED
''' shape's name, the Language key of the size query, and the settings elements of the sizes.
''' </summary>
Public Class c
    Public Const sShape As String = "LED"
    Public Const sObject As String = "queryWidth"
    Public Const sDiameter As String = "Diameter"
    Public Const sSabelHeight As String = "SabelHeight"
    Public Const sSabelWidth As String = "SabelWidth"
End Class
