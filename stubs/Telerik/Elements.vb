' Stand-in for Telerik UI for WinForms (commercial, not to be had here): the element trees that
' the designers reach through GetChildAt. The elements keep the values set on them; nothing draws
' them.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Telerik.WinControls
    Public Enum DisplayStyle
        Text
        Image
    End Enum

    Public Enum ElementVisibility
        Visible
        Hidden
    End Enum

    Public Class RadElement
        Private _children As RadElement() = {}

        Public Function GetChildAt(index As Integer) As RadElement
            Return _children(index)
        End Function

        ''' <summary>Gives the element its children and hands it back, so a tree is one expression.</summary>
        Friend Function Holding(ParamArray children As RadElement()) As RadElement
            _children = children
            Return Me
        End Function
    End Class

    Public Class RootRadElement
        Inherits RadElement
        Public Property Padding As Padding
    End Class
End Namespace

Namespace Telerik.WinControls.Enumerations
    Public Enum ToggleState
        Off
        [On]
    End Enum
End Namespace

Namespace Telerik.WinControls.Primitives
    Public Class FillPrimitive
        Inherits RadElement
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BackColor3 As Color
        Public Property BackColor4 As Color
        Public Property SmoothingMode As SmoothingMode
    End Class

    Public Class BorderPrimitive
        Inherits RadElement
        Public Property LeftColor As Color
        Public Property TopColor As Color
        Public Property RightColor As Color
        Public Property BottomColor As Color
        Public Property LeftShadowColor As Color
        Public Property TopShadowColor As Color
        Public Property RightShadowColor As Color
        Public Property BottomShadowColor As Color
        Public Property BorderDashStyle As DashStyle
        Public Property ForeColor As Color
        Public Property ForeColor2 As Color
        Public Property ForeColor3 As Color
        Public Property ForeColor4 As Color
        Public Property InnerColor As Color
        Public Property InnerColor2 As Color
        Public Property InnerColor3 As Color
        Public Property InnerColor4 As Color
    End Class

    Public Class ImagePrimitive
        Inherits RadElement
        Public Property TransparentColor As Color
    End Class

    Public Class TextPrimitive
        Inherits RadElement
        Public Property Text As String
        Public Property Font As Font
        Public Property Alignment As ContentAlignment
    End Class
End Namespace

Namespace Telerik.WinControls.UI
    Public Class RadButtonElement
        Inherits RadElement
        Public Property Image As Image
        Public Property DisplayStyle As DisplayStyle
    End Class

    Public Class RadDropDownListEditableAreaElement
        Inherits RadElement
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3 As Color
        Public Property BorderColor4 As Color
        Public Property BorderInnerColor As Color
        Public Property BorderInnerColor2 As Color
        Public Property BorderInnerColor3 As Color
        Public Property BorderInnerColor4 As Color
    End Class

    Public Class RadDropDownTextBoxElement
        Inherits RadElement
        Public Property Text As String
    End Class

    Public Class RadDropDownListElement
        Inherits RadElement
        Public Property Visibility As ElementVisibility
    End Class
End Namespace
