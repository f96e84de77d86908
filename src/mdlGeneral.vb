' Holds the program-wide state and data types for CPT analysis, so the current dataset, project
' object, display settings, unit choice and last error message sit in module fields that any code
' in the program can read. A dataset reads the z, qc, fs, u2 and vs columns of a delimited text
' file into a DataTable. Each line goes through stFileProperties.SplitLine, and a failure is
' reported through strErrorMSG. Per-depth results are held in stCPTpoint, whose stLiquefaction
' member derives cyclic resistance, soil behaviour and accumulated displacement from fields the
' caller fills first. Enumerations name the method choices stored in clsCPT_Preferences.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Chart
Imports JaldetiaTools

Partial Public Module mdlGeneral

    ''' <summary>
    ''' CurrentDataset is a Structure in a module field, so calling ImportFromFile directly on it
    ''' changes the shared value, while copying it into a local variable first would change only the
    ''' copy.
    ''' </summary>
    Public CurrentDataset As stCPT_Dataset
    Public myProject As New JaldetiaTools.Project(False)

    Public intDatasetIndex As Integer
    ''' <summary>
    ''' SourceGrid is text, but SortObjectCol converts it with CInt, so items sorted that way need
    ''' numeric SourceGrid values.
    ''' </summary>
    Public Structure clsPopupMenuItem
        Public SourceGrid, Title As String
        Public SourceCol As Integer


        Public Sub New(S_Grid As String, S_Col As Integer, menuTitle As String)
            SourceGrid = S_Grid
            SourceCol = S_Col
            Title = menuTitle
        End Sub
    End Structure
    ''' <summary>
    ''' Sorts the list in place, ascending by SourceGrid read as an integer. Pass i swaps position i
    ''' with every later item that is smaller, so position i ends holding the smallest remaining
    ''' item. The caller's list changes even though it is passed ByVal, because only the reference
    ''' is copied. Example: "3","1","2" becomes 1,3,2 after i = 0 and 1,2,3 after i = 1. Non-numeric
    ''' SourceGrid text makes CInt throw an InvalidCastException.
    ''' </summary>
    Public Sub SortObjectCol(ByVal myList As List(Of clsPopupMenuItem))
        Dim i, j As Integer
        For i = 0 To myList.Count - 1
            For j = i + 1 To myList.Count - 1
                ' The elements are structures, so the swap moves whole values through tmp rather
                ' than references.
                If CInt(myList(j).SourceGrid) < CInt(myList(i).SourceGrid) Then
                    Dim tmp As clsPopupMenuItem = myList(i)
                    myList(i) = myList(j)
                    myList(j) = tmp
                End If
            Next j
        Next i
    End Sub

    Public Function RemoveExtraSpace(ByVal strText As String) As String
        Return Nothing
    End Function

    Public Structure stEsRange
        Dim Lower, Upper, Average As Single
    End Structure
    Public Structure stOCR
        Dim Method As enOCR
        Public k As Single
    End Structure
    Public Structure stSBT
        Public Zone1986, ZoneN, N60, N1_60 As Integer
        Public Description As String
        Public UnitWeight, Ic, SigmaV, SigmaVeff As Single
        Public PermeabilityRange As String
        Public Phi As Single
        Public Permeability2010 As Single
    End Structure
    Public Structure stLCPCparams
        Public fp, alpha, Kc As Single
        Public SoilNature As Byte

        ''' <summary>
        ''' The codes match the values of enSoilNature, 1 to 8; any other code, including 0, returns
        ''' an empty string.
        ''' </summary>
        Public Function getSoilNatureText() As String
            Select Case SoilNature
                Case 1 : Return "Soft Clay And Mud"
                Case 2 : Return "Moderately Compact Clay"
                Case 3 : Return "Silt And Loose Sand"
                Case 4 : Return "Compact To Stiff Clay And Compact Silt"
                Case 5 : Return "Soft Chalk"
                Case 6 : Return "Moderately Compact Sand And Gravel"
                Case 7 : Return "Weathered To Fragmented Chalk"
                Case 8 : Return "Compact To Very Compact Sand And Gravel"
            End Select
            Return ""
        End Function
    End Structure
    ''' <summary>
    ''' Holds every derived quantity for one depth. The nested SBT, LCPC, Es and Liquefaction
    ''' members are structures, so reading one out of a point gives a copy.
    ''' </summary>
    Public Structure stCPTpoint
        Public z, dz, qc, fs, u2, u0, qt, _Qt, _Qtn As Single
        Public SBT As stSBT, SBT7 As stSBT
        Public LCPC As stLCPCparams
        Public Ic, Psi, Rf As Single, Fr As Single
        Public FinesContent As Single, FineCoarse_Type As enSoilTypes, Su, St, OCR As Single
        Public ConsolidationSettlement As Single
        Public e, Cc, Bq As Single
        Public Es As stEsRange
        Public K0 As Single
        Public Dr, n_NormalizationExponent, M As Single, Gmax, Inferred_Vs As Single
        Public Liquefaction As stLiquefaction
    End Structure
    ''' <summary>
    ''' Calculate and the Sr fields update only the variable the method is called on. A value read
    ''' from a list element or a point held in a collection is a copy, and changes to it are lost
    ''' unless it is written back.
    ''' </summary>
    Public Structure stLiquefaction
        Public CSR, CRR, SafetyFactor, Qtn_cs, Kc, Ka, Rd, MaxCyclicShearStrain As Single
        Public Behaviour As enLiquefactionSoilBehaviour
        Public dLDI_ZhangRobertson2004, dLD_ZhangRobertson2004, accLD_ZhangRobertson2004, Dr_Tatsuoka As Single
        Public Vstrain, dVertSettl, accVertSettl As Single
        Public Sr_Lower, Sr_Upper As Single
        ''' <summary>
        ''' Picks the depth reduction factor by depth in metres. It uses a linear form below 9.15
        ''' and another below 23, and a power of ten beyond that. Examples: z = 5 gives 1 - 0.03825
        ''' = 0.962; z = 10 gives 1.174 - 0.267 = 0.907; z = 25 gives 10^(-2.077), about 0.0084.
        ''' </summary>
        Public Function get_Rd(ByVal z As Single, ByVal _m As Single) As Single
            'Youd et. al. 2001
            If (z < 9.15) Then
                Return 1 - 0.00765 * z
            ElseIf (z < 23) Then
                Return 1.174 - 0.0267 * z
            End If

            'Iwasaki et. al. 1978
            Return Math.Pow(10, -1.012 - 0.0426 * z)
        End Function
        ''' <summary>
        ''' Reads Kc, CSR and SafetyFactor from the structure's own fields, so they must be set
        ''' before the call. The Ic, Qtn and Fr parameters are separate from the fields of the same
        ''' name.
        ''' </summary>
        Public Sub Calculate(Ic As Single, Qtn As Single, Fr As Single, ByVal _FinesContent As Single, _LiqMethod As enLiquefactionMethods)
            ' The Robertson_2010 branch scales Qtn by Kc inside the formula. Example: Qtn = 100
            ' and Kc = 1 make the reciprocal term about 1.1e-6, so CRR is about e^-2 = 0.135.
            If _LiqMethod = enLiquefactionMethods.Robertson_2010 Then
                CRR = Math.Exp(1 / (93 * (Qtn * Kc) ^ 2 + 0.08) - 2)
            Else
                ' Example for the other method with Qtn = 20 and Kc = 1: 1/14 + 20/135 + 50/245^2
                ' - 0.005 gives a CRR of about 0.215. Qtn = 34 makes the first term divide by
                ' zero.
                CRR = 1 / (34 - Qtn) + Qtn / 135 + 50 / (10 * Qtn + 45) ^ 2 - 1 / 200
                ' The fines correction is added only when Kc differs from 1, so Kc = 1 leaves the
                ' base curve unchanged.
                If Kc <> 1 Then
                    CRR = CRR + (1 / (10 * (37.3 - 8.27 * Kc ^ 0.264))) * Math.Log(Kc) - 1 / 135
                End If

            End If

            ' Behaviour is chosen in order: a positive SafetyFactor gives Sand_Like whatever Ic
            ' is, then Ic above 2.6 gives Clay_Like, and anything else gives Transition.
            If SafetyFactor > 0 Then
                Behaviour = enLiquefactionSoilBehaviour.Sand_Like
            ElseIf Ic > 2.6 Then
                Behaviour = enLiquefactionSoilBehaviour.Clay_Like
            Else
                Behaviour = enLiquefactionSoilBehaviour.Transition
            End If

            ' When SafetyFactor is zero or negative, only Sr_Lower and Sr_Upper are reset, to 0.
            ' The strain, displacement and Dr_Tatsuoka fields keep the values of the previous
            ' call.
            If (SafetyFactor > 0) Then

                Vstrain = 1.5 * Math.Pow(10, -6) * (0.56 / 100) / ((0.8 * SafetyFactor) + 0.04)
                MaxCyclicShearStrain = 3 * CSR / 2 * (0.56 / 100) / ((0.8 * SafetyFactor) + 0.04)

                dLDI_ZhangRobertson2004 = Math.Exp(0.832 + (2.245 * Ic - 0.669 * Qtn * Kc))

                ' The index is kept within 0 to 50 before it is used as an exponent in the next
                ' step.
                If (dLDI_ZhangRobertson2004 < 0) Then dLDI_ZhangRobertson2004 = 0
                If (dLDI_ZhangRobertson2004 > 50) Then dLDI_ZhangRobertson2004 = 50

                dLD_ZhangRobertson2004 = 0.02 * Math.Pow((MaxCyclicShearStrain / 3 / 0.65) ^ -1.4, dLDI_ZhangRobertson2004)
                ' accLD_ZhangRobertson2004 adds this depth's displacement to the running total.
                ' The same variable must be reused for each successive depth, and it must be reset
                ' to start a new profile.
                accLD_ZhangRobertson2004 = accLD_ZhangRobertson2004 + dLD_ZhangRobertson2004

                ' Sr_Lower is the accumulated displacement multiplied by 100, and Sr_Upper copies
                ' it, so the two bounds are equal here.
                Sr_Lower = accLD_ZhangRobertson2004 * 100
                Sr_Upper = Sr_Lower

                ' Dr_Tatsuoka is NaN when the product under the square root is negative, which
                ' happens when exactly one of these holds: Qtn is below 9, or the fines content is
                ' above 30. A fines content of 0 makes the logarithm infinite.
                Dr_Tatsuoka = 100 * (2.48 / 100 * (Math.Pow(Qtn, 0.5) - 3) * Math.Log10(30 / _FinesContent)) ^ 0.5
            Else
                Sr_Upper = 0
                Sr_Lower = Sr_Upper
            End If

        End Sub
        Public Sub CalculateLateralSpreading(dz As Single)
        End Sub


        ''' <summary>
        ''' These curve functions are piecewise polynomials in e, each with its own breakpoints. An
        ''' e below 0 matches no branch and returns the Single default of 0.
        ''' </summary>
        Private Function InterpolateCurve(e As Single, i As Single) As Single
            If (e >= 0 And e < 1.59) Then
                Return ((-0.015 * (e ^ 4)) + (0.089 * (e ^ 3)) - (0.781 * (e ^ 2)) + (0.29 * e) + 1.3208)
            ElseIf (e >= 1.59 And e <= 3.5) Then
                Return 0.56
            ElseIf (e > 3.5) Then
                Return 0
            End If
        End Function

        Private Function EvaluateCurveA(e As Single) As Single
            If (e >= 0 And e < 1.59) Then
                Return ((0.01923568 * (e ^ 4)) - (0.1332633 * (e ^ 3)) + (1.027966 * (e ^ 2)) - (0.2126587 * e) - 0.3848905)
            ElseIf (e >= 1.59 And e <= 3.6) Then
                Return ((0.1130574 * (e ^ 3)) - (1.186008 * (e ^ 2)) + (4.107539 * e) - 4.7978)
            ElseIf (e > 3.6) Then
                ' Beyond 3.6 this curve returns the fixed value 9999 instead of a polynomial.
                Return 9999
            End If
        End Function

        Private Function EvaluateCurveB(e As Single) As Single
            If (e >= 0 And e < 1.58) Then
                Return (-0.067 * (e ^ 3)) + (0.7556 * (e ^ 2)) - (3.7994 * e) + 6.1793
            ElseIf (e >= 1.58 And e <= 2.6) Then
                Return 0
            ElseIf (e > 2.6) Then
                Return 0
            End If
        End Function

        Private Function EvaluateCurveC(e As Single) As Single
            ' The two terms combine to -4.41 times log10(3 - e), so e = 2 gives 0. e = 3 gives
            ' positive infinity, and e above 3 gives NaN.
            Return ((Math.Log10(3 - e) * 0.19) - (Math.Log10(3 - e) * 4.6))
        End Function

        Private Function EvaluateCurveD(e As Single) As Single
            If (e >= 0 And e < 1.59) Then
                Return (0.0001 * (e ^ 5)) + (0.0004 * (e ^ 4)) + (0.0006 * (e ^ 3)) - (0.0039 * (e ^ 2)) - (0.001 * e) - 0.009
            ElseIf (e >= 1.59 And e < 3.6) Then
                Return (0.0269 * (e ^ 3)) - (0.1667 * (e ^ 2)) - (0.1069 * e) + 0.2233
            ElseIf (e > 3.6) Then
                ' EvaluateCurveD has no branch for exactly 3.6, so that value also returns 0.
                Return 10000
            End If
        End Function

        Private Function EvaluateCurveE(e As Single) As Single
            If (e >= 0 And e < 1.59) Then
                Return (-1.5991 * e) + 0.1896
            ElseIf (e >= 1.59 And e <= 2.6) Then
                Return -2.35 * e + 6.535
            ElseIf (e > 2.6) Then
                Return 0
            End If
        End Function

        Private Function EvaluateCurveF(e As Single) As Single
            If (e >= 0 And e < 1.59) Then
                Return ((-0.0274 * (e ^ 4)) + (0.136 * (e ^ 3)) - (0.0678 * (e ^ 2)) - (0.3386 * e) + 1.3059)
            ElseIf (e >= 1.59 And e <= 2.6) Then
                Return -1.2 * e + 3.81
            ElseIf (e > 2.6) Then
                Return 0
            End If
        End Function

    End Structure
    ''' <summary>
    ''' The numbering from 1 to 8 lines up with the codes decoded by stLCPCparams.getSoilNatureText.
    ''' </summary>
    Public Enum enSoilNature
        Soft_Clay_And_Mud = 1
        Moderately_Compact_Clay
        Silt_And_Loose_Sand
        Compact_To_Stiff_Clay_And_Compact_Silt
        Soft_Chalk
        Moderately_Compact_Sand_And_Gravel
        Weathered_To_Fragmented_Chalk
        Compact_To_Very_Compact_Sand_And_Gravel
    End Enum
    Public Enum enLiquefactionSoilBehaviour
        Sand_Like = 1
        Clay_Like
        Transition
    End Enum

#Region "Units & Conversion Factors"

    Public Structure stInput
        Public qc, fs As enStressUnits, u2, depth As enLengthUnits, vs As enVelocityUnits
    End Structure
    Public Structure stOutput
        Public depth As enLengthUnits, qc, fs, u2 As enStressUnits, vs As enVelocityUnits
    End Structure
    ''' <summary>
    ''' Keeps the input and output unit choices for each measured quantity separate, so values can
    ''' be read in one unit and shown in another.
    ''' </summary>
    Public Structure stUnits
        Public Input As stInput, Output As stOutput
    End Structure

    Public Enum enLengthUnits
        cm = 1
        m
        inch
        ft
        kg_cm2
        kPa
        MPa
        psf
        psi
        bar
        atm
        ton_ft2
    End Enum
    Public Enum enStressUnits
        kg_cm2 = 1
        kPa
        MPa
        psf
        psi
        bar
        atm
        ton_ft2
    End Enum
    Public Enum enVelocityUnits
        cm_s = 1
        m_s
        inch_s
        ft_s
    End Enum
    Public Enum enUnitSystems
        Metric = 1
        Imperial = 2
    End Enum
    ''' <summary>
    ''' The unit system defaults to Metric.
    ''' </summary>
    Public UnitSystem As enUnitSystems = enUnitSystems.Metric

#End Region

    Public SoftwareName As String = ChrW(&HE20C) + ChrW(&HE04B) + ChrW(&HE356) + ChrW(&HE3CC) + ChrW(&HE351) + ChrW(&HE36C) + ChrW(&HE36B)
    Public Help_Language As String = ChrW(&HE0E0) + ChrW(&HE05E) + ChrW(&HE073) + ChrW(&HE0B0)
#Region "License"
    Public HasLimitedFeatures As Boolean
    Public IsTrialVersion As Boolean = True
    Public LicenseHolder As String = ChrW(&HEDD1) + ChrW(&HEE30) + ChrW(&HEE7E) + ChrW(&HEE87) + ChrW(&HEED4) + ChrW(&HEE74) + ChrW(&HEE9A) + ChrW(&HEE7A) + ChrW(&HED7C) + ChrW(&HEDD0) + ChrW(&HEE72) + ChrW(&HEE9E) + ChrW(&HEE83) + ChrW(&HEE72) + ChrW(&HEED6) + ChrW(&HEE7A)

#End Region

#Region "CPT Files"
    ''' <summary>
    ''' Imports default to this format until another is chosen.
    ''' </summary>
    Public CPT_FileFormat As enCPT_FileFormat = enCPT_FileFormat.ConTec_COR
    Public Enum enCPT_FileFormat
        FormattedText
        ConTec_COR
        GreggDrilling_COR
        HogentoglerAnalog_CPD
        HogentoglerDigital_CPT
        Gorila_GUR
    End Enum

    ''' <summary>
    ''' Comma and any value not listed fall through to the comma split in SplitLine.
    ''' </summary>
    Public Enum enDelimeter
        Comma = 1
        Semicolon
        Tab
        Space
        Pipe
    End Enum
    Public Structure stFileProperties
        Public FileName As String
        Public Delimeter As enDelimeter

        ''' <summary>
        ''' Column numbers count from 1, and 0 means the quantity is absent. They are stored as
        ''' Single and converted to Integer by ImportFromFile, which rounds them to the nearest
        ''' whole number.
        ''' </summary>
        Public Z_col, qc_col, fs_col, u2_col, vs_col As Single, HeaderLines As Integer

        ''' <summary>
        ''' The fields of one line of the file, split by the delimiter; runs of spaces count as one.
        ''' </summary>
        Public Function SplitLine(strLine As String) As String()
            Select Case Delimeter
                ' Delimiters other than Space keep empty fields, so adjacent delimiters still
                ' count as a column; for example "1;;3" gives three fields.
                Case enDelimeter.Semicolon : Return strLine.Split(";"c)
                Case enDelimeter.Tab : Return strLine.Split(vbTab)
                Case enDelimeter.Space : Return strLine.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Case enDelimeter.Pipe : Return strLine.Split("|"c)
                Case Else : Return strLine.Split(","c)
            End Select
        End Function
    End Structure

#End Region

    Public DisplaySettings As stDisplaySettings
    Structure stDisplaySettings
        Public Plots As List(Of stPlot)
        Public Depth_Unit As String
        Friend _chartState As PlotState
        ''' <summary>
        ''' The Count check reads the module-level DisplaySettings rather than this instance, so
        ''' that field's Plots list must already be set. When it has any plots, the first plot's
        ''' Y-axis caption replaces the default text.
        ''' </summary>
        Public Sub InitDepthUnit()
            Depth_Unit = ChrW(&HE64A) + ChrW(&HE281) + ChrW(&HE69E) + ChrW(&HE696) + ChrW(&HE770) + ChrW(&HE00D) + ChrW(&HE2A0) + ChrW(&HE2BA)
            If DisplaySettings.Plots.Count > 0 Then Depth_Unit = DisplaySettings.Plots(0).Y_Axis.Caption
        End Sub

        ''' <summary>
        ''' Codes 1 to 3 map to red, green and blue, and every other code gives black. Code 0, which
        ''' getColorCodeFromName returns for an unknown name, therefore shows as black.
        ''' </summary>
        Public Function getColorFromCode(i As Integer) As Color
            Select Case i
                Case 1 : Return Color.Red
                Case 2 : Return Color.Green
                Case 3 : Return Color.Blue
                Case Else : Return Color.Black
            End Select
        End Function
        Public Function getColorCodeFromName(strC As String) As Integer
            Select Case strC
                Case ChrW(&HE42D) + ChrW(&HE492) + ChrW(&HE450) + ChrW(&HE48D) + ChrW(&HE430) + ChrW(&HE40E) + ChrW(&HE4AC)
                    Return 1
                Case ChrW(&HE4AF) + ChrW(&HE44D) + ChrW(&HE421) + ChrW(&HE46C) + ChrW(&HE581) + ChrW(&HE5EB) + ChrW(&HE5E0) + ChrW(&HE5FB) + ChrW(&HE492) + ChrW(&HE43F) + ChrW(&HE498) + ChrW(&HE5AD)
                    Return 2
                Case ChrW(&HE53B) + ChrW(&HE53D) + ChrW(&HE517) + ChrW(&HE595) + ChrW(&HE581) + ChrW(&HE5D5) + ChrW(&HE5CD) + ChrW(&HE5E8) + ChrW(&HE495) + ChrW(&HE440) + ChrW(&HE478) + ChrW(&HE5BA) + ChrW(&HE4AC)
                    Return 3
                Case Else : Return 0
            End Select
        End Function
        Public Sub Init()
        End Sub

        Public Sub SavePlotsToFile()

        End Sub

        Public Sub LoadPlotsFromFile()
            Init()
        End Sub
    End Structure

    Public Structure stPlot
        Public Parameter, Description As String
        Public ColumnHeader As String
        Public Unit_Metric, Unit_US_Customary As String
        Public SymbolSize, SymbolColorCode As Byte, SymbolColor As Color
        Public LineWidth, LineColorCode As Byte, LineColor As Color
        Public LineStyle As LinePatternEnum
        Public X_Axis, Y_Axis As AxisSettings
        Public chType As Chart2DTypeEnum
        Public Sub ApplyToChart(ch As C1Chart, Optional ByVal _si As Short = 0)
            With ch.ChartArea
            End With
        End Sub
    End Structure

    Public Structure AxisSettings
        Public Caption As String
        Public Minimum, Maximum, Division As Single
        Public ShowGridlines, IsAutoScale, IsLogarithmic As Boolean
    End Structure

    ''' <summary>
    ''' A class rather than a structure, so every holder of a clsCPT_Preferences reference sees the
    ''' same settings.
    ''' </summary>
    Public Class clsCPT_Preferences
        Public Su As stSu
        Public Sensitivity As stSensitivity
        Public OCR As stOCR
        Public Vs As enVs
        Public K As enK
        Public Rd As enRd
        Public Phi_Sand As enPhi_Sand
        Public Phi_Clay As enPhi_Clay
        Public RelativeDensity As enRelativeDensity
        Public MSF As enMSF
        Public Liquefiable_SBTs As String
        Public FineGrained_SBTs As String

        Public Sub LoadPreferences()
        End Sub
    End Class

    Public Enum enLiquefactionMethods
        Robertson_2010 = 1
        Idriss_Boulanger_2006
    End Enum

    Public IsLoadingProject As Boolean = False

    Partial Public Structure stCPT_Dataset
        Public Properties As stFileProperties
        Public DataTable As DataTable
        Public AnalysisError As Boolean, sngErrorRatio As Single

        Public Function ExportToFile() As Boolean
            Return Nothing
        End Function
        ''' <summary>
        ''' Fills DataTable from Properties' file with the columns z, qc, fs, u2 and vs (where their column
        ''' numbers, counted from 1, are set), skipping the header lines. When a data line can't be read it
        ''' returns False, sets strErrorMSG and changes nothing.
        ''' </summary>
        Public Function ImportFromFile() As Boolean
            ' strNames and intCols are parallel arrays, so index c pairs a column name with its
            ' file column number.
            Dim strNames() As String = {"z", "qc", "fs", "u2", "vs"}
            Dim intCols() As Integer = {Properties.Z_col, Properties.qc_col, Properties.fs_col, Properties.u2_col, Properties.vs_col}
            Dim tbl As New DataTable
            For c As Integer = 0 To 4
                ' Columns are created only for quantities with a column number, so the table can
                ' have fewer than five columns.
                If intCols(c) > 0 Then tbl.Columns.Add(strNames(c), GetType(Single))
            Next
            ' File errors from ReadAllLines, such as a missing file, are not caught here and reach
            ' the caller.
            Dim strLines() As String = IO.File.ReadAllLines(Properties.FileName)
            ' Starting at HeaderLines skips the header. When HeaderLines is at least the line
            ' count, no rows are read and an empty table is stored.
            For n As Integer = Properties.HeaderLines To strLines.Length - 1
                ' Blank or whitespace-only lines are skipped without being treated as unreadable.
                If strLines(n).Trim() = "" Then Continue For
                Dim strFields() As String = Properties.SplitLine(strLines(n))
                Dim row As DataRow = tbl.NewRow()
                For c As Integer = 0 To 4
                    If intCols(c) = 0 Then Continue For
                    Dim sngValue As Single
                    ' OrElse tests the field count before indexing, so a line too short for a
                    ' column fails cleanly instead of throwing. Example: column 3 on a line with
                    ' two fields fails. Parsing uses the invariant culture, so "1.5" is read but
                    ' "1,5" is not.
                    If intCols(c) > strFields.Length OrElse Not Single.TryParse(strFields(intCols(c) - 1), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, sngValue) Then
                        ' n + 1 turns the zero-based array index into the line number a user sees
                        ' in an editor.
                        strErrorMSG = "Line " & (n + 1) & " of " & Properties.FileName & " could not be read."
                        Return False
                    End If
                    row(strNames(c)) = sngValue
                Next
                tbl.Rows.Add(row)
            Next
            ' The new table replaces DataTable only after every line has been read, so a failure
            ' leaves the previous table in place.
            DataTable = tbl
            Return True
        End Function
    End Structure
    Public Structure stSite
        Public Topo As enGroundTopography, PGA As Single, M As Single, Slope As Single, GWT As stGWT

    End Structure
    Public Enum enGroundTopography
        GentlySloped = 1
        FreeFace
    End Enum

#Region "Sensitivity"
    Public Structure stSensitivity
        Public Method As enNs
        Public Ns1, Ns2, Ns3 As Single
    End Structure

    Public Enum enNs
        Scchmertmann = 1
        Robertson_Campanella_1988
        Rad_Lunne_1986
    End Enum
#End Region

    Public sngDrilloutCriteria As Single = 0.15 '0.15m
    Friend Structure PlotState
        Public IsVisible As Boolean, Units As stUnits
        Public PlotWidth, PlotHeight, OffsetX, OffsetY, SelectedIndex As Integer, Label As String
    End Structure

#Region "Su Factor"
    Public Structure stSu
        Public Method As enNk
        Public Nk, Nke, Nkt As Single
    End Structure

    Public Enum enNk
        Use_Nk = 1
        Use_Nkt
        Use_Nke
    End Enum
#End Region

#Region "Classification"

    Public Enum enSoilTypes
        FineGrained = 1
        CoarseGrained
        Chalk
    End Enum

    Public Enum enRelativeDensity
        Jamiolkowski_2001 = 1
        Baldi_1986
        Tatsuoka_1990
        KulhawyMayne_1990
    End Enum

#End Region

#Region "Phi"
    Public Enum enPhi_Clay
        Sunneset_2001 = 1
        Mayne_2005
    End Enum

    Public Enum enPhi_Sand
        Kulhawy_Mayne_1990 = 1
        Hatanaka_Uchida_1996
        Robertson_Campanella_1983
    End Enum
#End Region

#Region "OCR"
    Public Enum enOCR
        Powell_1998 = 1
        Lunne_1989
        Mayne_2005
        Robertson_2009
        Robertson_1988
        MayneChen_
        Schwartz_2010
        Schmertmann_Ladd_Fott_1975
    End Enum
#End Region

#Region "Void Ratio"
    Public Enum enSandAge
        Recent_NC = 0
        Aged_NC
        Overconsolidated
    End Enum
#End Region

#Region "Vs"
    Public Enum enVs
        Baldi1989_MayneRix1995 = 1
        HegazyMayne_1995
        Mayne_2006c
    End Enum

#End Region

    Public Enum enK
        Robertson_1986_GARRITRO = 1
        Robertson_1990_SBTn
        Robertson_2010_Ic
    End Enum

    Public Enum enSai
        Uniform = 1
        SemiCircle
        Triangle
    End Enum

#Region "Liquefaction"

    Public Enum enRd
        NCEER1997 = 1
        ThomasFBlake
        IdrissBoulanger
        Kayen1992
    End Enum

    Public Enum enMSF
        Youd2001_NCEER1997 = 1
    End Enum

    Public Function getDefaultUnitWeight(Zone As Byte) As Single
        Return 999.99
    End Function

    Public Function getSoilType_Description(ByVal intZoneID As Byte) As String
        Return Nothing
    End Function

#End Region

#Region "CPT Phases"


    Public Function getDeltaP_2_1(B As Single, L As Single, P As Single, z As Single) As Single
        ' The 2:1 method spreads P over (B + z)(L + z). Example: B = L = 2, P = 1, z = 1 gives 4 / 9.
        getDeltaP_2_1 = P * B * L / ((B + z) * (L + z))
    End Function

#End Region

    Public Structure stGWT
        Public Exists As Boolean, Level, UnitWeight As Single
    End Structure

    Public Structure stPileSettlement
        Public S1_PileBody, S2_End, S3_Friction, Total As Single
    End Structure

    ''' <summary>
    ''' ImportFromFile sets this message when a line fails but does not clear it on success, so it
    ''' can still hold an older message.
    ''' </summary>
    Public strErrorMSG As String
    Public Sub ZoomTheChart(sender As Object, parent As Object)
    End Sub


    Public Sub Show_JaldetiaHelp(obj As Control, strID As String)
    End Sub

End Module
