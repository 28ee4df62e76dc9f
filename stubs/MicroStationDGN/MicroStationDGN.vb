' Plain stand-in for MicroStation's object model (MicroStationDGN), which cannot run here.
' It holds only the members that PD_Hikidashi calls, plus the few that fill a design file,
' and keeps its data so that the project's code really acts on it.

Public Class Application
    Public ReadOnly Property ActiveDesignFile As New DesignFile
    Public ReadOnly Property ActiveModelReference As New ModelReference

    ''' <summary>
    ''' The template is ignored here, while MicroStation takes the new element's settings from the
    ''' template when one is given.
    ''' </summary>
    Public Function CreateTextElement1(template As TextElement, text As String, origin As Point3d, rotation As Matrix3d) As TextElement
        Return New TextElement With {.Text = text, .Origin = origin, .Rotation = rotation}
    End Function

    Public Function Matrix3dIdentity() As Matrix3d
        Return New Matrix3d With {.RowX = New Point3d With {.X = 1}, .RowY = New Point3d With {.Y = 1}, .RowZ = New Point3d With {.Z = 1}}
    End Function
End Class

Public Class DesignFile
    Public ReadOnly Property Levels As New Levels
    Public ReadOnly Property LineStyles As New LineStyles
    Public ReadOnly Property TextStyles As New TextStyles
    Public ReadOnly Property Fonts As New Fonts
    Public ReadOnly Property Views As New Views

    ' A design file always holds the level "Default".
    Public Sub New()
        AddNewLevel("Default")
    End Sub

    Public Function AddNewLevel(levelName As String) As Level
        Dim newLevel As New Level With {.Name = levelName}
        Levels.Add(newLevel)
        Return newLevel
    End Function

    ''' <summary>
    ''' Returns an empty table here, where MicroStation gives the file's own colours.
    ''' </summary>
    Public Function ExtractColorTable() As ColorTable
        Return New ColorTable
    End Function
End Class

Public Class ModelReference
    ' What AddElement was given, in order.
    Public ReadOnly Property Elements As New List(Of TextElement)

    ''' <summary>
    ''' Only records the element here, where MicroStation writes it into the model.
    ''' </summary>
    Public Sub AddElement(element As TextElement)
        Elements.Add(element)
    End Sub
End Class

''' <summary>A collection counted from 1, as the object model's are.</summary>
Public Class OneBasedList(Of T)
    Protected ReadOnly List As New List(Of T)

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Integer) As T
        Get
            Return List(index - 1)
        End Get
    End Property

    Public Sub Add(value As T)
        List.Add(value)
    End Sub
End Class

Public Class Levels
    Inherits OneBasedList(Of Level)

    Public Function Find(levelName As String) As Level
        Return List.Find(Function(l) l.Name = levelName)
    End Function
End Class

Public Class LineStyles
    Inherits OneBasedList(Of LineStyle)
End Class

Public Class TextStyles
    Inherits OneBasedList(Of TextStyle)

    Default Public Overloads ReadOnly Property Item(styleName As String) As TextStyle
        Get
            Return List.Find(Function(s) s.Name = styleName)
        End Get
    End Property
End Class

Public Class Fonts
    Inherits OneBasedList(Of Font)
End Class

Public Class Views
    Inherits OneBasedList(Of View)
End Class

Public Class Level
    Public Property Name As String
End Class

Public Class LineStyle
    Public Property Name As String
End Class

Public Class Font
    Public Property Name As String
End Class

Public Class TextStyle
    Public Property Name As String
    Public Property Font As Font
    Public Property Height As Double
    Public Property Width As Double
    Public Property InterCharacterSpacing As Double
    Public Property Justification As MsdTextJustification
End Class

Public Class TextElement
    Public Property Text As String
    Public Property Origin As Point3d
    Public Property Rotation As Matrix3d
    Public Property TextStyle As New TextStyle
End Class

Public Structure Point3d
    Public X As Double
    Public Y As Double
    Public Z As Double
End Structure

Public Structure Matrix3d
    Public RowX As Point3d
    Public RowY As Point3d
    Public RowZ As Point3d
End Structure

Public Class ColorTable
End Class

Public Class View
    Public Property IsOpen As Boolean
    ' How many times Redraw ran.
    Public Property RedrawCount As Integer

    ''' <summary>
    ''' Only counts calls here, where MicroStation redraws the view on screen.
    ''' </summary>
    Public Sub Redraw()
        RedrawCount += 1
    End Sub
End Class

Public Enum MsdTextJustification
    msdTextJustificationLeftTop
    msdTextJustificationLeftCenter
    msdTextJustificationLeftBottom
    msdTextJustificationCenterTop
    msdTextJustificationCenterCenter
    msdTextJustificationCenterBottom
    msdTextJustificationRightTop
    msdTextJustificationRightCenter
    msdTextJustificationRightBottom
End Enum
