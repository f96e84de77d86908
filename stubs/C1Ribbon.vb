' Stand-in for ComponentOne's C1Ribbon status bar, which no registry here serves: a StatusStrip that shows
' the text of the labels added to its ItemLinks.

Namespace C1.Win.C1Ribbon

    Public Class C1StatusBar
        Inherits StatusStrip

        Public ReadOnly Property ItemLinks As ToolStripItemCollection
            Get
                Return Items
            End Get
        End Property

        Public Property ShowSizeGrip As Boolean
            Get
                Return SizingGrip
            End Get
            Set(value As Boolean)
                SizingGrip = value
            End Set
        End Property
    End Class

    Public Class RibbonLabel
        Inherits ToolStripStatusLabel
    End Class

End Namespace
