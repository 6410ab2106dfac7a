Public Class HierarchicalClustering
    Public Structure CAHParam
        ' *************************************************************************************
        '  Cette structure contient tout les element de parametrage
        '  nécessaire au traitement
        ' *************************************************************************************
        Dim RowCount As Integer 'nombre d'individus
        Dim ColumnCount As Integer 'nombre de variable
        ''' <summary>
        ''' NDIM and NFIN are overwritten by RunClustering, and SUMVAL is accumulated by the merge
        ''' step.
        ''' </summary>
        Dim NDIM As Integer
        Dim NFIN As Integer 'nombre de classes finales

        Dim BHisto As Boolean
        Dim BClass As Boolean
        Dim BTree As Boolean

        Dim Metric As CAHMetric
        Dim Linkage As CAHLinkage
        Dim RowIden() As String 'identificateurs individus
        Dim SUMVAL As Single
        Dim CutPoint As Single
    End Structure

    Private m_sPI As String
    Private m_IdPI As Integer
    Private m_IdDist As Integer
    Private m_IdLP As Integer
    Private m_IdVal As Integer

    Public Enum CAHLinkage
        vstWARD = (0)
        vstVAR = (1)
        vstBARY = (2)
        vstMEAN = (3)
        vstMIN = (4)
        vstMAX = (5)
    End Enum

    Public Enum LinkageMethod
        Ward = 1
        Variance = 2
        Centroïd = 3
        Average = 4
        Nearest = 5
        Complete = 6
    End Enum

    Public Enum CAHMetric
        vstCHISquare = (0)
        vstEuclidean = (1)
    End Enum
    Private mvarCAHError As CAHErrorConstants
    Public Enum CAHErrorConstants
        vstCAHErr = (1)
        vstCAHErrMetric = (2)
        vstCAHErrLinkage = (3)
        vstCAHErrPrint = (4)
        vstAccessDenied = (5)
    End Enum
    Public ReadOnly Property CAHError() As CAHErrorConstants
        Get
            CAHError = mvarCAHError
        End Get
    End Property


    Public Function RunClustering(ByRef dData(,) As Single, ByRef Param As CAHParam, ByVal sFile As String) As Boolean

        Dim i As Integer, j As Integer, k As Integer, NTotalHisto As Integer
        Dim AMETHOD As CAHMetric
        Dim lMethod As CAHLinkage
        Dim NCLASS As Integer
        Dim LA() As Integer
        Dim LB() As Integer
        Dim DPI() As Single
        Dim Nb As Integer
        Dim Tmp As String
        Dim sFic1 As String
        Dim sFic2 As String
        Dim sFic3 As String
        sFic1 = System.IO.Path.GetTempFileName()
        sFic2 = System.IO.Path.GetTempFileName()
        sFic3 = System.IO.Path.GetTempFileName()

        On Error GoTo Erreur_de_fichier
        STAT.VSTOutput = New System.IO.StreamWriter(sFile)

        ' dData and RowIden are read from index 1 (rows 1 to RowCount, columns 1 to ColumnCount);
        ' index 0 is not used. At least two rows are needed, because the merge search starts from
        ' the pair U(1), U(2).
        NTotalHisto = Param.RowCount
        k = Param.ColumnCount
        ' Nodes 1 to RowCount are the individuals and nodes RowCount+1 to 2*RowCount-1 are the
        ' merged classes, so NFIN is the id of the last merge, the root. NDIM is the largest pair
        ' record Mono reaches among those nodes: for 4 rows, Mono(6, 7) = 6 + 6*5/2 = 21 = 3*7.
        Param.NDIM = (NTotalHisto - 1) * (2 * NTotalHisto - 1)
        Param.NFIN = 2 * NTotalHisto - 1


        ' DPI holds one weight per node, 1 to 2*RowCount-1, so each merged class gets its own
        ' weight as well.
        ReDim DPI(Param.NFIN)
        ReDim LA(Param.RowCount - 1)
        ReDim LB(Param.RowCount - 1)

        m_IdDist = FreeFile()
        ' A record length of 4 fits both a Single and an Integer, so one layout serves the
        ' distances (sFic1), the class sizes (sFic2) and the merge values (sFic3), each numbered
        ' by node or by pair.
        FileOpen(m_IdDist, sFic1, OpenMode.Random, , , 4)
        m_IdLP = FreeFile()
        FileOpen(m_IdLP, sFic2, OpenMode.Random, , , 4)
        m_IdVal = FreeFile()
        FileOpen(m_IdVal, sFic3, OpenMode.Random, , , 4)
        Tmp = Tmp & "      NI      NJ   HISTO   CLASS    TREE  METRIC    LINK     CUT" & vbCrLf
        Tmp = Tmp & String.Format("{0,8}", Param.RowCount)
        Tmp = Tmp & String.Format("{0,8}", Param.ColumnCount)
        Tmp = Tmp & String.Format("{0,8}", Math.Abs(CInt(Param.BHisto)))
        Tmp = Tmp & String.Format("{0,8}", Math.Abs(CInt(Param.BClass)))
        Tmp = Tmp & String.Format("{0,8}", Math.Abs(CInt(Param.BTree)))
        Tmp = Tmp & String.Format("{0,8}", Param.Metric)
        Tmp = Tmp & String.Format("{0,8}", Param.Linkage)
        Tmp = Tmp & String.Format("{0,8}", Param.CutPoint) & vbCrLf & vbCrLf
        ' Each step sets CAHError and returns False on failure, and the remaining steps are
        ' skipped. The order is required: the distances feed the merges, and the merges feed the
        ' report.
        If Not CAHMetricFnt(Param, dData, DPI) Then GoTo Liberation                    ' métrique
        If Not CAHLinkageFnt(Param, LA, LB, DPI) Then GoTo Liberation     ' critère d'aggregation
        If Not CAHPrint(Param, LA, LB) Then GoTo Liberation               ' impression des résultats
        STAT.VSTOutput.WriteLine(vbCrLf)
        RunClustering = True
Liberation:
        FileClose()
        STAT.VSTOutput.Close()
        System.IO.File.Delete(sFic1)
        System.IO.File.Delete(sFic2)
        System.IO.File.Delete(sFic3)
        LA = Nothing
        LB = Nothing
        Exit Function

Erreur_de_fichier:
        FileClose()
        LA = Nothing
        LB = Nothing
        mvarCAHError = CAHErrorConstants.vstCAHErr
        ' Error 75 is the Visual Basic path/file access error, reported as vstAccessDenied; any
        ' other error is reported as vstCAHErr. The function then returns False.
        If Err.Number = 75 Then mvarCAHError = CAHErrorConstants.vstAccessDenied
        If STAT.VSTOutput IsNot Nothing Then STAT.VSTOutput.Close()
        System.IO.File.Delete(sFic1)
        System.IO.File.Delete(sFic2)
        System.IO.File.Delete(sFic3)
    End Function

    Private Function CAHMetricFnt(ByRef Param As CAHParam, ByRef dData(,) As Single, ByRef dPI() As Single) As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim NTotalHisto As Integer
        Dim NCLASS As Integer
        Dim AMETHOD As CAHMetric
        Dim valT As Single
        Dim sum As Single
        Dim ss As Single
        Dim res As Single
        Dim x As Single
        Dim y As Single
        Dim MEAN() As Single
        Dim STD() As Single
        Dim X1() As Single

        On Error GoTo Erreur_de_fichier
        NTotalHisto = Param.RowCount
        NCLASS = Param.ColumnCount
        AMETHOD = Param.Metric
        ReDim X1(NCLASS)
        ReDim MEAN(NCLASS)
        ReDim STD(NCLASS)
        If (AMETHOD = CAHMetric.vstCHISquare) Then
            ' métrique de chi-deux

            For i = 1 To NTotalHisto
                For j = 1 To NCLASS
                    dPI(i) = dPI(i) + dData(i, j) ' sommes lignes
                    X1(j) = X1(j) + dData(i, j) ' sommes colonnes
                    valT = valT + dData(i, j) ' total général
                Next j
            Next i
            For j = 1 To NCLASS
                X1(j) = X1(j) / valT
            Next j

            For i = 2 To NTotalHisto
                For k = 1 To i - 1
                    '.. déplacement dans le fichier pour y lire la valeur
                    l = k + (i - 1) * (i - 2) / 2

                    sum = 0
                    For j = 1 To NCLASS
                        ' Chi-square: the squared difference of the two row profiles, each column
                        ' weighted by the inverse of its mass. With a column mass of 0.25 and
                        ' profiles 0.5 and 0.3: (0.2)^2 / 0.25 = 0.16.
                        x = dData(i, j) / dPI(i) - dData(k, j) / dPI(k)
                        x = x * x
                        x = x / X1(j)
                        sum = sum + x
                    Next j
                    FilePut(m_IdDist, sum, l)
                Next k
            Next i
            ' Row sums become row masses only after the distances are written, because the
            ' profiles above need the raw row sums.
            For i = 1 To NTotalHisto
                dPI(i) = dPI(i) / valT
            Next i
        ElseIf (AMETHOD = CAHMetric.vstEuclidean) Then
            ' métrique euclidienne

            For i = 1 To NTotalHisto
                dPI(i) = 1
            Next i

            For j = 1 To NCLASS
                sum = 0
                ss = 0
                For i = 1 To NTotalHisto
                    sum = sum + dData(i, j)
                    ss = ss + dData(i, j) * dData(i, j)
                Next i
                sum = sum / NTotalHisto
                MEAN(j) = sum
                STD(j) = Math.Sqrt(ss / NTotalHisto - sum * sum)
            Next j

            For i = 2 To NTotalHisto
                For k = 1 To i - 1

                    '... deplacement dans le fichier pour y lire la valeur
                    l = k + (i - 1) * (i - 2) / 2

                    sum = 0
                    For j = 1 To NCLASS
                        ' Each value is standardized by the column mean and population deviation,
                        ' then scaled by 1/sqrt(RowCount). All weights are 1.
                        x = (dData(i, j) - MEAN(j)) / (STD(j) * CSng(Math.Sqrt(NTotalHisto)))
                        y = (dData(k, j) - MEAN(j)) / (STD(j) * CSng(Math.Sqrt(NTotalHisto)))
                        sum = sum + (x - y) * (x - y)
                    Next j
                    FilePut(m_IdDist, sum, l)
                Next k
            Next i
        End If
        X1 = Nothing
        MEAN = Nothing
        STD = Nothing
        CAHMetricFnt = True
        Exit Function

Erreur_de_fichier:
        X1 = Nothing
        MEAN = Nothing
        STD = Nothing
        mvarCAHError = CAHErrorConstants.vstCAHErrMetric
    End Function
    Private Function Mono(ByVal i As Integer, ByVal k As Integer) As Integer
        ' Packs the pair (i, k) into one record number of the lower triangle, whatever the
        ' argument order. With a = Min and b = Max, the record is a + (b - 1)(b - 2) / 2, so (2,1)
        ' -> 1, (3,1) -> 2, (3,2) -> 3 and (4,1) -> 4. The product of two consecutive integers is
        ' even, so the division is exact.
        Mono = Math.Min(i, k) + ((Math.Max(i, k)) - 1) * (Math.Max(i, k) - 2) / 2
    End Function
    Private Function CAHLinkageFnt(ByRef Param As CAHParam, ByRef LA() As Integer, ByRef LB() As Integer, ByRef dPI() As Single) As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim U() As Integer
        Dim CDIS As Single
        Dim DIJ As Single
        Dim DIK As Single
        Dim DJK As Single
        Dim DMIJ As Single
        Dim INV1 As Integer
        Dim INV2 As Integer
        Dim NTotalHisto As Integer
        Dim NCLASS As Integer
        Dim NM1 As Integer
        Dim NM2 As Integer
        Dim NDIM As Integer
        Dim AM1 As Single
        Dim AM2 As Single
        Dim AM3 As Single
        Dim SUMDI As Double
        Dim Ferreur As Integer
        Dim ACRIT As CAHLinkage

        On Error GoTo Erreur_de_fichier
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' variables à recevoir par le programme appellant
        NTotalHisto = Param.RowCount
        NDIM = Param.NFIN
        ACRIT = Param.Linkage
        ReDim U(NTotalHisto)
        For i = 1 To NTotalHisto
            ' U lists the active node ids, and each individual starts as a class of size 1.
            U(i) = i
            '.....déplacement dans le fichier pour y lire la valeur
            FilePut(m_IdLP, 1, i)
        Next i

        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' calcul des distances de départ suivant le mode de fusion
        Select Case ACRIT
            Case CAHLinkage.vstWARD
                For i = 2 To NTotalHisto
                    For m = 1 To i - 1
                        '.....deplacement dans le fichier pour y lire la valeur
                        n = m + (i - 1) * (i - 2) / 2
                        FileGet(m_IdDist, CDIS, n)
                        ' The Ward cost of merging two singletons is pi*pm/(pi+pm) times their
                        ' squared distance. The variance criterion also divides by the total
                        ' weight.
                        CDIS = dPI(i) * dPI(m) * CDIS / (dPI(i) + dPI(m))
                        FilePut(m_IdDist, CDIS, n)
                    Next m
                Next i
            Case CAHLinkage.vstVAR
                For i = 1 To NTotalHisto
                    SUMDI = SUMDI + dPI(i)
                Next i
                For i = 2 To NTotalHisto
                    For m = 1 To i - 1
                        '.....deplacement dans le fichier pour y lire la valeur
                        n = m + (i - 1) * (i - 2) / 2
                        FileGet(m_IdDist, CDIS, n)
                        CDIS = dPI(i) * dPI(m) * CDIS / (dPI(i) + dPI(m)) / SUMDI
                        FilePut(m_IdDist, CDIS, n)
                    Next m
                Next i
            ' The mean, minimum and maximum criteria work on plain distances, so the squared
            ' distances are rooted once here. The barycentre criterion gets no transform and keeps
            ' squared distances.
            Case CAHLinkage.vstMEAN, CAHLinkage.vstMIN, CAHLinkage.vstMAX
                For i = 2 To NTotalHisto
                    For m = 1 To i - 1
                        '.....deplacement dans le fichier pour y lire la valeur
                        n = m + (i - 1) * (i - 2) / 2
                        FileGet(m_IdDist, CDIS, n)
                        CDIS = Math.Sqrt(CDIS)
                        FilePut(m_IdDist, CDIS, n)
                    Next m
                Next i
        End Select

        For k = NTotalHisto + 1 To NDIM
            '=========== RECHERCHE DE LA PLUS PETITE DISTANCE ========
            NM2 = 1 ' valeur provisoire
            NM1 = 2 ' valeur provisoire
            ' CDis = distance entre points NM1 et NM2
            '.....deplacement dans le fichier pour y lire la valeur
            FileGet(m_IdDist, CDIS, Mono(U(1), U(2)))
            DMIJ = CDIS
            ' The active classes are U(1) to U(2*RowCount-k+1): RowCount at the first merge, one
            ' fewer after each. The search starts from the pair U(1), U(2) and replaces it only on
            ' a strictly smaller distance, so on ties the first pair in scan order wins.
            For i = 2 To 2 * NTotalHisto - k + 1
                For j = 1 To i - 1
                    INV1 = Mono(U(i), U(j))
                    '.....deplacement dans le fichier pour y lire la valeur
                    FileGet(m_IdDist, CDIS, INV1)
                    If CDIS < DMIJ Then
                        DMIJ = CDIS
                        NM2 = j
                        NM1 = i
                    End If
                Next j
            Next i
             ' écriture du tableau de la hiérarchie
            LA(k - NTotalHisto) = U(NM2)
             ' écriture du tableau de la hiérarchie
            LB(k - NTotalHisto) = U(NM1)

            FilePut(m_IdVal, DMIJ, k)
             ' cumul sommes des valeurs critère
            Param.SUMVAL = Param.SUMVAL + DMIJ

            '=========== RECUPERATION DES POIDS DES ELEMENTS A FUSIONNER ========
             '===== MISE A JOUR DES POIDS ET DES TAILLES ET CONSTRUCTION =========
            AM1 = dPI(U(NM2))
            AM2 = dPI(U(NM1))
            ' A merged class weighs the sum of its parts, and its size in the size file is
            ' likewise the sum of theirs.
            dPI(k) = AM1 + AM2

            '.....deplacement dans le fichier pour y lire la valeur
            FileGet(m_IdLP, Ferreur, U(NM2))
            INV1 = Ferreur
            '.....deplacement dans le fichier pour y lire la valeur
            FileGet(m_IdLP, Ferreur, U(NM1))
            INV2 = Ferreur
            '.....deplacement dans le fichier pour y lire la valeur
            FilePut(m_IdLP, INV1 + INV2, k)

            ' Lance-Williams update: the distance from the new node k to each other active class
            ' is derived from its distances to the two merged parts. This runs before U is
            ' compacted, so NM1 and NM2 still point at the merged classes. DIJ is the distance to
            ' U(NM2), with weight AM1, and DJK the distance to U(NM1), with weight AM2.
            For i = 1 To 2 * NTotalHisto - k + 1
                If (i <> NM2) And (i <> NM1) Then
                    m = Mono(k, U(i))
                    AM3 = dPI(U(i))
                    ' distances entre points
                    '.....deplacement dans le fichier pour y lire la valeur
                    FileGet(m_IdDist, CDIS, Mono(U(i), U(NM2)))
                    DIJ = CDIS
                    '.....deplacement dans le fichier pour y lire la valeur
                    FileGet(m_IdDist, CDIS, Mono(U(i), U(NM1)))
                    DJK = CDIS
                    Select Case ACRIT
                        Case CAHLinkage.vstWARD, CAHLinkage.vstVAR
                            ' Ward and variance: (DIJ(AM1+AM3) + DJK(AM2+AM3) - DMIJ*AM3) /
                            ' (AM1+AM2+AM3). With all weights 1, DIJ = 2, DJK = 4 and DMIJ = 1
                            ' this gives (4 + 8 - 1) / 3 = 3.67.
                            FilePut(m_IdDist, ((DIJ * (AM1 + AM3)) / (AM3 + AM1 + AM2) + (DJK * (AM2 + AM3)) / (AM3 + AM1 + AM2) - (DMIJ * AM3) / (AM3 + AM1 + AM2)), m)
                        Case CAHLinkage.vstBARY
                            FilePut(m_IdDist, (DIJ * AM1) / (AM1 + AM2) + (DJK * AM2) / (AM1 + AM2) - DMIJ * AM1 * AM2 / (AM1 + AM2) / (AM1 + AM2), m)
                        Case CAHLinkage.vstMEAN
                            ' Average linkage weights by the class sizes read from the size file
                            ' (INV1, INV2), not by dPI.
                            FilePut(m_IdDist, (DIJ * INV1) / (INV1 + INV2) + (DJK * INV2) / (INV1 + INV2), m)
                        Case CAHLinkage.vstMIN
                            FilePut(m_IdDist, CSng(IIf(DIJ < DJK, DIJ, DJK)), m)
                        Case CAHLinkage.vstMAX
                            FilePut(m_IdDist, CSng(IIf(DIJ < DJK, DJK, DIJ)), m)
                    End Select
                End If ' i <> NM2
            Next i ' NTotalHisto

            ' ========== MISE A JOUR DES NOUVEAUX LIENS
            n = 0
            ' Survivors keep their order and the new class goes last. The merge search above
            ' relies on this list holding exactly the active classes.
            For i = 1 To 2 * NTotalHisto - k + 1
                If (i <> NM2) And (i <> NM1) Then
                    n = n + 1
                    U(n) = U(i)
                End If
            Next i
            U(n + 1) = k
        Next k
        U = Nothing
        CAHLinkageFnt = True
        Exit Function

Erreur_de_fichier:
        U = Nothing
        mvarCAHError = CAHErrorConstants.vstCAHErrLinkage
    End Function

    Private Function CAHPrint(ByRef Param As CAHParam, ByRef LA() As Integer, ByRef LB() As Integer) As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim n As Integer
        Dim k1 As Integer
        Dim k87 As Integer
        Dim k300 As Integer
        Dim k1000 As Integer
        Dim iTailleCar As Integer
        Dim ix As Integer
        Dim xstep As Single
        Dim valT As Single
        Dim MAXL As Integer
        Dim NTotalHisto As Integer
        Dim NCLASS As Integer
        Dim NDIM As Integer
        Dim loff1 As Integer
        Dim loff2 As Integer
        Dim K11 As Integer
        Dim K22 As Integer
        Dim V1 As Single
        Dim V2 As Single
        Dim V3 As Single
        Dim SUMVAL As Single
        Dim S80() As String
        Dim LINK() As Integer
        Dim IFLIN() As Integer
        Dim NFL() As Integer
        Dim KIDEN() As String
        Dim DIC() As Single
        Dim DIV() As Single
        Dim LGN As String
        Dim LGC As String
        Dim LGA As String
        Dim S300() As String


        On Error GoTo Erreur_de_fichier
        '============================= STAT - Analyse Factorielle ===================================
        '******                      VALEURS DIFFERENTES DES PARAMETRES                       *******
        '*****                             SOUS-PROGRAMME CAHPrint                            *****
        '****                        APPELE PAR LE SOUS-PROGRAMME CAH                          ****
        '***                                                                                    ***
        '=       ROUTINE D'IMPRESSION DES RESULTATS EN FICHIER                                      =
        '**                                                                                     **
        '***                                                                                   ***
        '****                                                                                 ****
        '*****                                                                               *****
        '****** ******* ******* ******* ******* ******* ******* ******* ******* ******* ****** **
        '
        ' *************************************************************************************
        '  FORMELS RESULTATS DE LA P.P.V.
        ' *************************************************************************************
        ' NN  = EFFECTIF DE LA CLASSE , MEDIANE OU MOY. DE L'INERTIE D'UNE CLASSE
        ' MMH= INDICE NUMERIQUE DES HISTOGRAMMES
        ' MMC= INDICE NUMERIQUE DES CLASSES
        '
        ' PIJ=   POIDS TOTAL DE L'HISTO NTotalHisto (HISTO ELEMENTAIRE OU COMPOSE,CLASSE OU MEDIANE)
        ' NTotalHisto,NCLASS = NOMBRE DE VARIABLES,INDIVIDUS
        ' INT1= PLUS PETIT INDICE NUMERIQUE DES NOMS MEDIANE
        ' NEFF= NOMBRE D'HISTOS POUR LE QUEL LA MEDIANE EST CALCULEE
        ' CH6,CH8 MISE EN PAGE DES NOMS DE CLASSES
        ' *************************************************************************************
        ' ROUTINE D'IMPRESSION
        ' RESULTATS SUR PERIPHERIQUE DE SORTIE :
        '                      FICHIER SEQUENTIEL
        ' le pas en colonne dépend de la taille du cadre

        Dim HISTO As Boolean
        Dim TREE As Boolean
        Dim CLASSE As Boolean

        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' module d'impression des données de sorties globales
        ' impression des histogrammes
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        ' écriture d'un entete de page
        NTotalHisto = Param.RowCount
        NDIM = Param.NFIN
        SUMVAL = Param.SUMVAL
        ReDim S80(140)
        ReDim S300(NTotalHisto)
        ReDim KIDEN(NTotalHisto)
        ReDim DIC(NTotalHisto)
        ReDim DIV(NTotalHisto)
        ReDim LINK(NDIM)
        ReDim IFLIN(NTotalHisto)
        ReDim NFL(NTotalHisto)
        If (Param.BHisto = True) Then
            ' Chr(12) is a form feed, so each report section starts on a new page.
            LGN = LGN + Chr(12) & vbCrLf
            LGN = LGN & VstResources.mainres.GetString("str120") & SUMVAL & vbCrLf
            LGN = LGN & "*———————*———————————*———————*———————*————————*————————*" & New String("—", 85) & vbCrLf
            LGN = LGN & VstResources.mainres.GetString("str121") & vbCrLf
            LGN = LGN & "*———————*———————————*———————*———————*————————*————————*" & New String("—", 85) & vbCrLf

            For k = NDIM To NTotalHisto + 1 Step -1
                ' écriture de la hiérarchie
                FileGet(m_IdVal, V1, k)
                ' V2 is this merge's share of the sum of all merge values, and V3 is the running
                ' total from the last merge downwards.
                V2 = V1 * 100.0! / SUMVAL
                V3 = V3 + V2
                ' The bar scales the share to 85 columns: a 25 % share gives 25*85/100 = 21.25,
                ' stored as 21 stars, with a '|' after every 16.
                l = V2 * 85 / 100
                LGN = LGN + "|"
                LGN = LGN + String.Format("{0,6} ", k) + "| " + _
                String.Format("{0,9} ", Int(1000.0! * V1)) + "| " + _
                String.Format("{0,5} ", LA(k - NTotalHisto)) + "| " + _
                String.Format("{0,5} ", LB(k - NTotalHisto)) + "| " + _
                String.Format("{0,6} ", Format(V2, "##0.00")) + "|" + _
                String.Format("{0,7} ", Format(V3, "##0.00")) + "|"
                k1 = 0
                For j = 1 To l
                    LGN = LGN + "*"
                    k1 = k1 + 1
                    If k1 = 16 Then ' tabulation
                        LGN = LGN + "|"
                        k1 = 0
                    End If
                Next j
                LGN = LGN + vbCrLf
                STAT.VSTOutput.WriteLine(LGN)
                LGN = ""
            Next k
        End If
        j = 0
        For k = NTotalHisto + 1 To NDIM
            K11 = LA(k - NTotalHisto)
            K22 = LB(k - NTotalHisto)
            ' LINK(node) is the class the node was merged into; the root points to itself.
            LINK(K11) = k
            LINK(K22) = k
        Next k
        LINK(NDIM) = NDIM


        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' module d'impression des données de sorties
        ' impression de chaque classes
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' écriture d'un entete de page
        '
        ' impression de chaque Classe
        '
        '*————*——————————*———————*———————*———————*——————————————————————————————————————————————————————————————————————*
        '| 15 | 0000000 | 50056 | > 128 |    25 | VIANDE     *MARGARINE   *VOLAILLE    *COGNAC      *DC25        *DC45          *
        '|    |         |       |       |       | 15 -> 20.75A 2.75     F 4.90     F 9.00     F 25.00      F 40.00       F*
        '|    |         |       |       |       | VINS DE BOR*VINS ALSACE*LIVRE DE CANT*DT CLASSIQUE*CAVES GENERA*MUSICALES      *
        '|    |         |       |       |       | DE TABLE     *              *              *            *            *              *
        '*————*——————————*———————*———————*———————*————————————————————————————————————————————————————

        If (Param.BClass = True) Then
            LGC = LGC + Chr(12) & vbCrLf
            LGC = LGC + "*——————*—————————*———————*———————*———————*" & New String("—", 108) & vbCrLf
            LGC = LGC & VstResources.mainres.GetString("str122") & vbCrLf
            LGC = LGC + "*——————*—————————*———————*———————*———————*" & New String("—", 108) & vbCrLf
        End If
        For k = NTotalHisto + 1 To NDIM
            '
            ' test présence de données pour une classe
            ' condition = logique

            FileGet(m_IdVal, V1, k)
            FileGet(m_IdLP, loff2, k)
            ' incrustations
            ' identificateurs des individus
            ' utilisation du tableau des identificateurs
            '
            NFL(1) = k
            l = 0
            j = 1
' Depth-first walk of class k, using NFL as a stack with j as its top. A leaf is recorded and
' popped. A merged node is replaced by LB, and LA is pushed above it, so the LA side is listed
' first. The walk ends when the stack is empty (j = 0). The last pass, for the root, lists every
' row, so IFLIN and S300 are left in the root's order, which the tree uses.
Boucle:     If NFL(j) <= NTotalHisto Then
                i = NFL(j)
                l = l + 1
                KIDEN(l) = Param.RowIden(i)
                IFLIN(l) = i
                ' S300 is filled from the end, so after the root pass S300(1) holds the last
                ' listed row.
                S300(NTotalHisto - l + 1) = String.Format("{0,9}", Trim(Param.RowIden(i)))
                j = j - 1
            Else
                loff1 = j + 1
                ix = NFL(j) - NTotalHisto
                NFL(loff1) = LA(ix)
                NFL(j) = LB(ix)
                j = j + 1
            End If    ' test sur NFL(j)
            If j <> 0 Then GoTo Boucle


            If Param.BClass = True Then
                LGC = LGC + "|" & String.Format("{0,6}", k) + _
                "|" & String.Format("{0,8}", Int(1000.0! * V1)) + " |" & _
                String.Format("{0,6}", LA(k - NTotalHisto)) + " |" & String.Format("{0,6}", _
                LB(k - NTotalHisto)) & " |" & String.Format("{0,6}", loff2) + " | "
                j = 0
                For i = 1 To l
                LGC = LGC + KIDEN(i) & " "
                j = j + 1
                ' The member list wraps after 12 identifiers.
                If (j = 12) And (i <> loff2) Then
                    LGC = LGC + vbCrLf & "|      |         |       |       |       | "
                    j = 0
                End If
                Next i ' fin de la boucle sur les identificateurs de la classe
                LGC = LGC + vbCrLf & "*——————*—————————*———————*———————*———————*" & New String("—", 108) & vbCrLf
                STAT.VSTOutput.WriteLine(LGC)
                LGC = ""
            End If '
            ' fin de la condition print histo
            '@#################################################################################
In_Decall2: DIC(IFLIN(1)) = LINK(k) + 0.0001!
            ' Each leaf is the first or last member of the class that absorbs it, so every DIC
            ' entry gets a node number before the tree is drawn.
            DIC(IFLIN(l)) = LINK(IFLIN(l)) + 0.0001!
            ' fin de  la boucle sur toutes les classes
        Next k   '

        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' module d'impression dans la feuille de sortie
        ' éclatée de l'arbre de classification
        ' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' tracé de l'arbre dans le fichier de sortie

        '
        '                  -B123   +
        '                  -B16    +--------*
        '                           --B21    !
        '                                   +---*
        ' NB: à la première ligne le caractère '*' est positionné
        '     sur la dernière colonne
        '     la disposition des classes peut être modifiée manuellement

        '******************** IMPRESSION DES NOMS ET DES VALEURS DES LIENS ***********************

        ' écriture d 'un entete de page
        '

        If Param.BTree = True Then
            LGA = LGA + Chr(12) + vbCrLf
            LGA = LGA + VstResources.mainres.GetString("str123") + vbCrLf + vbCrLf
            LGA = LGA & Space(9)
            For k = 1 To 10
                LGA = LGA & New String("—", 13) & "+"
            Next k
            LGA = LGA & vbCrLf & vbCrLf
            For k = 1 To NTotalHisto
                j = DIC(k) 'Mettre 0,0001 pour arrondir correctement
                FileGet(m_IdVal, V1, j)
                DIC(k) = V1
            Next k
            For k = 1 To NTotalHisto
                DIV(NTotalHisto - k + 1) = DIC(IFLIN(k))
            Next k
            FileGet(m_IdVal, V1, NTotalHisto + 1)
            V2 = V1


            FileGet(m_IdVal, V1, NDIM)
            V3 = V1
            ' The first and last merge values span 140 columns. With V2 = 0.1 and V3 = 2.1, xstep
            ' = 70, and a value of 1.1 lands in column 71.
            xstep = (140.0! / (V3 - V2)) '# colonnes par unité

            For k = 1 To NTotalHisto - 1
                k1 = ((DIV(k) - V2) * xstep) + 1
                If k1 <= 1 Then k1 = 1
                If k1 > 140 Then k1 = 140
                ' k87 is the widest column reached so far, so each row is padded to it and the
                ' connectors from earlier rows keep printing.
                k87 = IIf(k1 > k87, k1, k87)
                For j = 1 To k1
                    S80(j) = "-"
                Next j
                S80(k1) = "*"
                LGA = LGA & S300(k)
                For j = 1 To k87
                    LGA = LGA & S80(j)
                Next j
                LGA = LGA & vbCrLf & Space(9)


                ' S80 keeps its contents between rows. The part left of this row's mark is
                ' blanked, and the marks become '|' so they carry down as vertical links.
                If k1 <> 1 Then
                    k1 = k1 - 1
                    For j = 1 To k1
                        S80(j) = " "
                    Next j
                End If
                For j = 1 To k87
                    If S80(j) = "-" Or S80(j) = "*" Then S80(j) = "|"
                    LGA = LGA & S80(j)
                Next j

                LGA = LGA & vbCrLf
                STAT.VSTOutput.WriteLine(LGA)
                LGA = ""
            Next k
            LGA = LGA & S300(NTotalHisto) & New String("-", 140) & vbCrLf
            STAT.VSTOutput.WriteLine(LGA)
            LGA = ""
        End If    ' fin de la condition print tree
        ' fin du module d'impression
        ' &&&###@@@@&&&&###@@@@&&&&###@@@@&&&&###@@@@&&&&###@@@@&&&&###@@@@&&&&###@@@@###&&&&
        ' libération de la mémoire utiliser par les tableau dynamiques
        LINK = Nothing
        NFL = Nothing
        KIDEN = Nothing
        IFLIN = Nothing
        S300 = Nothing
        DIC = Nothing
        DIV = Nothing
        S80 = Nothing
        CAHPrint = True
        Exit Function

Erreur_de_fichier:
        LINK = Nothing
        NFL = Nothing
        KIDEN = Nothing
        IFLIN = Nothing
        S300 = Nothing
        DIC = Nothing
        DIV = Nothing
        S80 = Nothing
        mvarCAHError = CAHErrorConstants.vstCAHErrPrint

    End Function
    Public Sub Dispose()
        Me.Finalize()
        GC.SuppressFinalize(Me)
    End Sub

End Class
