Namespace Global.JaldetiaTools

    ''' <summary>
    ''' The toolkit's project, created once by mdlGeneral.
    ''' </summary>
    Public Class Project

        Public Sub New(blnLoad As Boolean)
        End Sub

    End Class

End Namespace
