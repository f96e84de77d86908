' Declares the state of a CPT soil profile: private Single series arrays, public input, unit and
' display settings, result lists, and nested types for depth-keyed readings, layers and foundation
' geometry. No method here reads or writes those fields. Each body is either empty or returns a
' fixed 0, Nothing or True, so a result depends only on which method is called. The constructor
' assigns nothing, so arrays, lists and strings stay Nothing until callers create them.
Option Strict On
Option Explicit On
Option Infer Off

Imports JallaZa
Imports System.Xml

Namespace Global.LiquefactionEngine
Partial Friend Class SoilAnalysis 'CPT Data Class

#Region "Declarations"

    ''' <summary>
    ''' Forty-two private Single arrays, profileSeries01 to profileSeries42, declared without
    ''' bounds; each is Nothing until dimensioned or assigned, so reading its Length or an element
    ''' first throws NullReferenceException.
    ''' </summary>
    Private profileSeries01() As Single
    Private profileSeries02() As Single
    Private profileSeries03() As Single
    Private profileSeries04() As Single
    Private profileSeries05() As Single
    Private profileSeries06() As Single
    Private profileSeries07() As Single
    Private profileSeries08() As Single
    Private profileSeries09() As Single
    Private profileSeries10() As Single
    Private profileSeries11() As Single
    Private profileSeries12() As Single
    Private profileSeries13() As Single
    Private profileSeries14() As Single
    Private profileSeries15() As Single
    Private profileSeries16() As Single
    Private profileSeries17() As Single
    Private profileSeries18() As Single
    Private profileSeries19() As Single
    Private profileSeries20() As Single
    Private profileSeries21() As Single
    Private profileSeries22() As Single
    Private profileSeries23() As Single
    Private profileSeries24() As Single
    Private profileSeries25() As Single
    Private profileSeries26() As Single
    Private profileSeries27() As Single
    Private profileSeries28() As Single
    Private profileSeries29() As Single
    Private profileSeries30() As Single
    Private profileSeries31() As Single
    Private profileSeries32() As Single
    Private profileSeries33() As Single
    Private profileSeries34() As Single
    Private profileSeries35() As Single
    Private profileSeries36() As Single
    Private profileSeries37() As Single
    Private profileSeries38() As Single
    Private profileSeries39() As Single
    Private profileSeries40() As Single
    Private profileSeries41() As Single
    Private profileSeries42() As Single

    ''' <summary>
    ''' Declared without bounds, so CptPoints is Nothing until a caller assigns or ReDims it.
    ''' </summary>
    Public CptPoints() As JallaZa.mdlGeneral.stCPTpoint

    Public FileProperties As JallaZa.mdlGeneral.stFileProperties

    Public PileSettlement As JallaZa.mdlGeneral.stPileSettlement

    ''' <summary>
    ''' FoundationData is a structure, so Foundation holds its own copy: copying it to a local and
    ''' changing the local leaves this field as it was.
    ''' </summary>
    Public Foundation As SoilAnalysis.FoundationData

    Public Units As JallaZa.mdlGeneral.stUnits
    Public WaterTable As Single
    Public GroundwaterData As JallaZa.mdlGeneral.stGWT
    Public PeakAcceleration As Single
    Public MagnitudeValue As Single
    Public Preferences As JallaZa.mdlGeneral.clsCPT_Preferences
    Public UseSpt As Boolean
    Public UseCorrections As Boolean
    Public ApplyFinesCorrection As Boolean
    Public ShowGraphs As Boolean
    Public SaveOnClose As Boolean
    Public LiquefactionMethod As JallaZa.mdlGeneral.enLiquefactionMethods
    ''' <summary>
    ''' The default System.Drawing.Color is Color.Empty, which has zero alpha, until a color is
    ''' assigned.
    ''' </summary>
    Public ChartColor As System.Drawing.Color

    Private workValue1 As Single
    Private workValue2 As Single
    Private workValue3 As Single

    ''' <summary>
    ''' ProjectName and ReportTitle start as Nothing until assigned; calling a String member such as
    ''' Length on them first throws NullReferenceException.
    ''' </summary>
    Public ProjectName As String

    ''' <summary>
    ''' None of these lists is created in this class, so Samples, CptRecords, LayerReadings,
    ''' PointPairs, Offsets and Pressures are Nothing until a caller assigns New List instances; Add
    ''' before that throws NullReferenceException.
    ''' </summary>
    Public Samples As List(Of SoilAnalysis.SampleValue)

    ''' <summary>
    ''' Site is a SiteLayer structure held by value; its Spec field is a LayerSpec class reference
    ''' and so starts as Nothing.
    ''' </summary>
    Public Site As SoilAnalysis.SiteLayer

    Public CptRecords As List(Of SoilAnalysis.CptRecord)

    Public LayerReadings As List(Of SoilAnalysis.LayerReading)

    ''' <summary>
    ''' Elements here and in the other lists are structures, so the indexer returns a copy and VB
    ''' rejects PointPairs(i).Value = x; read the element into a local, change it and assign it
    ''' back.
    ''' </summary>
    Public PointPairs As List(Of SoilAnalysis.DepthValue)

    Public Offsets As List(Of SoilAnalysis.StressValue)

    Public Pressures As List(Of SoilAnalysis.ResistanceValue)

    Public ReportTitle As String

#End Region

#Region "Functions"


    ''' <summary>
    ''' Friend, so reachable only from this assembly; the body is empty, so the lists, arrays and
    ''' settings keep whatever they held.
    ''' </summary>
    Friend Sub ResetResults()

    End Sub

    ''' <summary>
    ''' This getter and the text getters after it return Nothing; concatenation with &amp; accepts
    ''' Nothing without error, but calling a member such as Length on the result throws
    ''' NullReferenceException.
    ''' </summary>
    Public Function GetSummaryText() As String
        Return Nothing
    End Function

    Public Function GetUnitsLabel() As String
        Return Nothing
    End Function

    Public Function GetLiquefactionLabel() As String
        Return Nothing
    End Function

    Public Function GetSoilNatureLabel() As String
        Return Nothing
    End Function

    Public Function GetReportHeader() As String
        Return Nothing
    End Function

    Public Function GetFileName() As String
        Return Nothing
    End Function

    Public Sub ClearProfile()

    End Sub

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Returns True for any flag, so a caller that stops on False always continues.
    ''' </summary>
    Public Function CheckSettings(Optional flag As Boolean = False) As Boolean
        Return True
    End Function

    Private Sub RefreshProfile(Optional mode As Byte = 0)

    End Sub

    Public Function IsProfileValid(Optional flag As Boolean = False) As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Shared, so called as SoilAnalysis.ConvertLengthToMeters without an instance; it returns 0
    ''' for every enLengthUnits value, so a length multiplied by its result becomes 0.
    ''' </summary>
    Public Shared Function ConvertLengthToMeters(lengthUnits As JallaZa.mdlGeneral.enLengthUnits) As Single
        Return 0
    End Function

    ''' <summary>
    ''' distribution defaults to enSai.Uniform when omitted; the result is 0 for every combination
    ''' of the six Single inputs.
    ''' </summary>
    Public Function ComputeSettlement(value As Single, reference As Single, factor As Single, limit As Single, offset As Single, scale As Single, Optional distribution As JallaZa.mdlGeneral.enSai = JallaZa.mdlGeneral.enSai.Uniform) As Single

        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 for any inputs; since Single division does not throw, dividing by a result like
    ''' this gives Infinity or NaN instead of an error.
    ''' </summary>
    Private Function CalculateStressRatio(value As Single, reference As Single) As Single

        Return 0
    End Function

    ''' <summary>
    ''' Returns Nothing typed as Object; under Option Strict On callers need an explicit cast, and
    ''' CType of Nothing to a value type such as Single gives 0.
    ''' </summary>
    Private Function GetPointData(index As Integer) As Object

        Return Nothing
    End Function

    Public Sub ProcessProfile()

    End Sub

    ''' <summary>
    ''' Takes z, qc, fs, u2 and u0 for one point, with ApplyUnits defaulting to True; the empty body
    ''' leaves CptPoints and CptRecords unchanged.
    ''' </summary>
    Public Sub AddCPTpoint(z As Single, qc As Single, fs As Single, u2 As Single, u0 As Single, Optional ApplyUnits As Boolean = True)
    End Sub

    Private Function CalculateResistanceRatio(value As Single, reference As Single) As Single

        Return 0
    End Function

    Private Function CalculateFrictionRatio(value As Single, reference As Single) As Single

        Return 0
    End Function

    Private Function GetScalingFactor() As Single
        Return 0
    End Function

    Private Function GetModulusRange(value As Single, reference As Single, Optional limit As Single = 20) As JallaZa.mdlGeneral.stEsRange
        Return Nothing
    End Function

    Private Function GetSandAgeRange(sandAge As JallaZa.mdlGeneral.enSandAge, value As Single) As JallaZa.mdlGeneral.stEsRange
        Return Nothing
    End Function

    Public Function ReadSettingValue(value As Object) As Single

        Return 0
    End Function

    Private Sub UpdateSeries()

    End Sub

    Private Function CalculateExponent(value As Single) As Single

        Return 0
    End Function

    Private Function CalculateNormalization(value As Single) As Single

        Return 0
    End Function

    Private Function GetIndexRange(value As Single) As JallaZa.mdlGeneral.stEsRange
        Return Nothing
    End Function

    Private Function CalculateCyclicRatio(value As Single, reference As Single) As Single

        Return 0
    End Function

    Private Function CalculateInterpolation(value As Single, reference As Single, factor As Single, limit As Single) As Single

        Return 0
    End Function

    Private Function CalculateVelocity(value As Single) As Single

        Return 0
    End Function

    Private Function FormatZoneLabel(zone As Byte, index As Byte, value As Single) As String

        Return Nothing
    End Function

    ''' <summary>
    ''' zone is a Byte: with Option Strict On an Integer argument needs CByte, which throws
    ''' OverflowException outside 0 to 255.
    ''' </summary>
    Private Function GetZoneValue(zone As Byte) As Single

        Return 0
    End Function

    Private Function CalculateZoneValue(zone As Byte, value As Single, reference As Single) As Single

        Return 0
    End Function

    Private Function ConvertDepth(value As Single) As Single
        Return 0
    End Function

    Private Function ConvertStress(value As Single) As Single
        Return 0
    End Function

    Private Function ConvertStressUnits(value As Single, fromUnits As JallaZa.mdlGeneral.enStressUnits, toUnits As JallaZa.mdlGeneral.enStressUnits) As Single
        Return 0
    End Function

    Private Function ConvertUnitWeight(value As Single, lengthUnits As JallaZa.mdlGeneral.enLengthUnits, stressUnits As JallaZa.mdlGeneral.enStressUnits) As Single
        Return 0
    End Function

    Public Function CalculateSettlement(value As Single, reference As Single) As Single

        Return 0
    End Function

    Public Function CalculateDisplacement(value As Single, reference As Single) As Single

        Return 0

    End Function

    Public Function CalculateStrain(value As Single, reference As Single) As Single

        Return 0
    End Function

    ''' <summary>
    ''' Shared; returns 0 for any text, including Nothing, without throwing.
    ''' </summary>
    Public Shared Function ParseLayerCount(text As String) As Integer

        Return 0
    End Function

    Public Shared Function FormatLayerCount(count As Integer) As String

        Return Nothing
    End Function

    Public Function BuildFilePath(fileName As String) As String

        Return Nothing
    End Function


    Public Function CalculateFactorOfSafety(value As Single) As Single
        Return 0
    End Function

    Public Function CalculateCapacity(value As Single) As Single

        Return 0
    End Function

    ''' <summary>
    ''' Nothing converted to the enSoilNature enum is its zero value, so every input is classified
    ''' as whichever member equals 0.
    ''' </summary>
    Public Function ClassifySoil(value As Single) As JallaZa.mdlGeneral.enSoilNature
        Return Nothing
    End Function

    Public Function CalculateRd(value As Single, flag As Boolean) As Single

        Return 0
    End Function

    Private Function CalculateUpperLimit(value As Single) As Single

        Return 0
    End Function

    Private Function CalculateLowerLimit(value As Single) As Single

        Return 0
    End Function

    Private Function CalculateOffset(value As Single) As Single

        Return 0
    End Function

    Public Function CalculateDepthWeight(value As Single) As Single

        Return 0
    End Function

    Public Function CalculateAmplification(value As Single, reference As Single) As Single
        Return 0
    End Function

    Public Function CalculateDensity(value As Single) As Single
        Return 0
    End Function

    Public Function CalculateSafety(value As Single) As Single
        Return 0
    End Function

    Public Function CalculateSlope(value As Single) As Single
        Return 0
    End Function

    Private Function CalculateStiffness(value As Single) As Single
        Return 0
    End Function

    Private Function CalculateModulus(value As Single) As Single
        Return 0
    End Function

    Private Function CalculateAngle(value As Single) As Single
        Return 0
    End Function

    Public Function CalculateRelativeDensity(value As Single) As Single
        Return 0
    End Function

    Public Function CalculatePenetration(value As Single) As Single
        Return 0
    End Function

    Public Function CalculateCoefficient(value As Single) As Single
        Return 0
    End Function

    Public Function GetReportText() As String
        Return Nothing
    End Function
    Public Function GetDetailedReport() As String
        Return Nothing
    End Function


    ''' <summary>
    ''' Returns 0 for any inputs; used as an index it selects the first element, and indexing throws
    ''' if the array is Nothing or empty.
    ''' </summary>
    Private Function FindIndexAbove(value As Single, reference As Single) As Integer

        Return 0
    End Function


    Private Function FindIndexBelow(value As Single, reference As Single) As Integer

        Return 0

    End Function


    ''' <summary>
    ''' Returns True for any inputs; the xValues and yValues arrays are neither read nor changed,
    ''' and may even be Nothing.
    ''' </summary>
    Private Function CheckRangeAbove(value As Single, reference As Single, xValues() As Single, yValues() As Single) As Boolean


        Return True


    End Function


    Private Function CheckRangeBelow(value As Single, reference As Single, xValues() As Single, yValues() As Single) As Boolean


        Return True

    End Function


    ''' <summary>
    ''' Empty body: nothing is written, so the writer's output and state are the same after the
    ''' call.
    ''' </summary>
    Private Sub WriteXmlElement(writer As XmlTextWriter, name As String, text As String)

    End Sub


#End Region

#Region "Types"

    ''' <summary>
    ''' Foundation geometry and load held by value; GetArea returns 0 for any Width and Length,
    ''' circular or not.
    ''' </summary>
    Public Structure FoundationData
        Public TypeIndex As Integer
        Public Width As Single
        Public Length As Single
        Public Depth As Single
        Public IsRigid As Boolean
        Public IsCircular As Boolean
        Public Load As Single
        Public Embedment As Single

        Public Function GetArea() As Single
            Return 0
        End Function
    End Structure

    Public Structure DepthValue
        Public Depth As Single
        Public Value As Single

        ''' <summary>
        ''' The constructor body is empty, so New DepthValue(2.5F, 10F) yields Depth 0 and Value 0;
        ''' the same holds for the constructors of StressValue, ResistanceValue, CptRecord and
        ''' LayerReading.
        ''' </summary>
        Public Sub New(initialDepth As Single, initialValue As Single)
        End Sub
    End Structure

    Public Structure StressValue
        Public Depth As Single
        Public Stress As Single

        Public Sub New(initialDepth As Single, initialStress As Single)
        End Sub
    End Structure

    Public Structure ResistanceValue
        Public Depth As Single
        Public Resistance As Single

        Public Sub New(initialDepth As Single, initialResistance As Single)
        End Sub
    End Structure

    Public Structure CptRecord
        Public Depth As Single
        Public TipResistance As Single
        Public SleeveFriction As Single
        Public PorePressure As Single
        Public HydrostaticPressure As Single
        Public FrictionRatio As Single

        Public Sub New(initialDepth As Single, initialTipResistance As Single, initialSleeveFriction As Single, initialPorePressure As Single, initialHydrostaticPressure As Single, initialFrictionRatio As Single)
        End Sub
    End Structure

    Public Structure LayerReading
        Public Top As Single
        Public Bottom As Single
        Public Value As Single
        Public Weight As Single

        Public Sub New(initialTop As Single, initialBottom As Single, initialValue As Single, initialWeight As Single)
        End Sub
    End Structure

    ''' <summary>
    ''' LayerSpec is a class with no members; as a reference type, copying a SiteLayer copies only
    ''' the Spec reference, so both copies share one LayerSpec object.
    ''' </summary>
    Public Class LayerSpec
    End Class

    Public Structure SiteLayer
        Public Spec As SoilAnalysis.LayerSpec
        Public Top As Single
        Public Bottom As Single
        Public UnitWeight As Single
        Public SaturatedWeight As Single
        Public FinesContent As Single
        Public PlasticityIndex As Single
        Public Thickness As Single
        Public Depth As Single
        Public IsSaturated As Boolean
        Public IsCohesive As Boolean
        Public IsExcluded As Boolean
        Public Density As Single
        Public IsManual As Boolean
        Public Modulus As Single
        Public ShowInReport As Boolean
        Public IsLocked As Boolean

        ''' <summary>
        ''' Returns 0 whether or not IsSaturated is set and whatever UnitWeight and SaturatedWeight
        ''' hold.
        ''' </summary>
        Public Function GetEffectiveWeight() As Single
            Return 0
        End Function
    End Structure

    ''' <summary>
    ''' No constructor is declared, so values are built with the default one, for example New
    ''' SampleValue With {.Depth = 1.5F, .Value = 20F}.
    ''' </summary>
    Public Structure SampleValue
        Public Depth As Single
        Public Value As Single
    End Structure

#End Region

End Class
End Namespace
