' Limits the resize handles offered at design time for a Line control by its orientation, so a
' horizontal line only stretches sideways and a vertical one only up and down.
Imports System.ComponentModel
Imports System.Windows.Forms.Design


'This is the design for the Line
Public Class LineDesigner
    Inherits ControlDesigner

    Public Sub New()
    End Sub

    Public Overrides ReadOnly Property SelectionRules() As System.Windows.Forms.Design.SelectionRules
        Get
            Dim sr As System.Windows.Forms.Design.SelectionRules
            Dim l As Line = TryCast(Me.Control, Line)

            If l.Orientation = LineOrientation.Horizontal Then
                sr = MyBase.SelectionRules
                ' Clearing both vertical sizing flags leaves only width adjustable; other flags
                ' stay as the base designer set them.
                sr = sr And Not System.Windows.Forms.Design.SelectionRules.TopSizeable
                sr = sr And Not System.Windows.Forms.Design.SelectionRules.BottomSizeable
            ElseIf l.Orientation = LineOrientation.Vertical Then
                sr = MyBase.SelectionRules
                sr = sr And Not System.Windows.Forms.Design.SelectionRules.LeftSizeable
                sr = sr And Not System.Windows.Forms.Design.SelectionRules.RightSizeable
            Else
                ' Any other orientation keeps the base rules unchanged.
                sr = MyBase.SelectionRules
            End If
            Return sr
        End Get
    End Property
End Class
