' Supplies stCPT_Dataset's init, load and save calls; none of them touches the structure's state,
' so their results are fixed.
Option Explicit On

Imports System
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms

Imports JallaZa.mdlGeneral

Partial Public Module mdlGeneral

    Partial Public Structure stCPT_Dataset

        Public Sub Init()

        End Sub

        Private Sub WriteXmlField(e As Xml.XmlTextWriter, i As String, k As String)

        End Sub

        ''' <summary>
        ''' Gives True for any filename, including the empty default.
        ''' </summary>
        Public Function Load(Optional __Filename As String = "") As Boolean

            Return True

        End Function

        ''' <summary>
        ''' Gives Nothing whether or not SaveAs is set.
        ''' </summary>
        Public Function Save(Optional SaveAs As Boolean = False) As Object

            Return Nothing

        End Function

    End Structure

End Module
