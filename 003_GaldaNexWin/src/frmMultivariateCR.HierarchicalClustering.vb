' Builds an agglomerative hierarchical clustering of ni observations and reports it. CAHLinkageFnt
' works on pairwise distances held in the random-access file m_fnDist in packed lower-triangle
' order, addressed through Mono. At each step it merges the closest active pair and records the
' merge's children in la/lb, its height in m_fnVal and its leaf count in m_fnLP. CAHPrint reads
' those same arrays and files, so it has to run after CAHLinkageFnt. It writes a height histogram,
' a merge table and a text dendrogram into a RichTextBox, and can also write cluster numbers into
' a sheet.
#Region "Imports"

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports System.IO
Imports Microsoft.VisualBasic

#End Region

Partial Public Class frmMultivariateCR
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Path and File"

#End Region

#Region "Resources"

#End Region

#Region "Hierarchical Clustering"

    ''' <summary>
    ''' Expects m_fnDist to hold squared distances for ids 1..ni, and pi to hold one weight per id,
    ''' sized up to nj; merged weights are written back into pi. la and lb are indexed by merge
    ''' number np - ni. Returns True on success; on an exception it shows the message and falls
    ''' through, returning False.
    ''' </summary>
    Private Function CAHLinkageFnt(ByVal la() As Integer, ByVal lb() As Integer, ByVal pi() As Double) As Boolean

        Try

            Dim vi, vj As Integer
            Dim i, j, ip, jp, aux, cnt As Integer
            Dim dalpha, DBETA, dgamma, delta, gamma, dmin, dmin2, SUM As Double
            Dim LOO() As Integer
            Dim np As Integer
            Dim ni As Integer = m_Info.ni
            Dim nj As Integer = m_Info.nfin
            Dim Linkage As Clustering.LinkageMethod = m_Info.linkage

            ' LOO lists the ids of the active clusters in positions 1..count. Each merge removes
            ' two entries and appends one, so after node np is built the count is 2*ni - np.
            ReDim LOO(ni)

            For ip = 1 To ni
                LOO(ip) = ip
                ' Each observation starts as a cluster of size 1. Merged nodes store the sum of
                ' their children's sizes, which Average linkage weights by and CAHPrint reports.
                FilePut(m_fnLP, 1, ip)
            Next ip

            Select Case Linkage

                Case Clustering.LinkageMethod.Ward
                    For ip = 2 To ni
                        For jp = 1 To ip - 1
                            ' Same packed index as Mono: for jp=2, ip=4 it gives 2 + 3*2/2 = 5.
                            aux = jp + (ip - 1) * (ip - 2) / 2
                            FileGet(m_fnDist, dmin, aux)
                            ' Ward scaling d*pi*pj/(pi+pj): with pi = pj = 1 and d = 4, the stored
                            ' value becomes 2.
                            dmin = pi(ip) * pi(jp) * dmin / (pi(ip) + pi(jp))
                            FilePut(m_fnDist, dmin, aux)
                        Next
                    Next ip

                Case Clustering.LinkageMethod.Variance

                    For ip = 1 To ni
                        SUM += pi(ip)
                    Next
                    For ip = 2 To ni
                        For jp = 1 To ip - 1
                            aux = jp + (ip - 1) * (ip - 2) / 2
                            FileGet(m_fnDist, dmin, aux)
                            ' Dividing by the total weight SUM turns every height into a share of
                            ' the whole weight.
                            dmin = pi(ip) * pi(jp) * dmin / (pi(ip) + pi(jp)) / SUM
                            FilePut(m_fnDist, dmin, aux)
                        Next
                    Next ip

                Case Clustering.LinkageMethod.Average, Clustering.LinkageMethod.Nearest, Clustering.LinkageMethod.Complete
                    For ip = 2 To ni
                        For jp = 1 To ip - 1
                            aux = jp + (ip - 1) * (ip - 2) / 2
                            FileGet(m_fnDist, dmin, aux)
                            ' The stored values are taken as squared distances, and these methods
                            ' work on the plain distance (centroid, like Ward, keeps the squares).
                            dmin = Math.Sqrt(dmin)
                            FilePut(m_fnDist, dmin, aux)
                        Next
                    Next ip
            End Select

            ' At the start of each pass the active clusters sit in LOO(1..2*ni-np+1), which is all
            ' ni observations on the first pass.
            For np = ni + 1 To nj

                j = 1 : i = 2

                ' The pair at positions 1 and 2 seeds the search. Because the test is a strict <,
                ' ties keep the first pair scanned, and position i is always above position j.
                FileGet(m_fnDist, dmin, Mono(LOO(1), LOO(2)))
                delta = dmin

                For ip = 2 To 2 * ni - np + 1
                    For jp = 1 To ip - 1
                        aux = Mono(LOO(ip), LOO(jp))
                        FileGet(m_fnDist, dmin, aux)
                        If dmin < delta Then
                            delta = dmin
                            j = jp
                            i = ip
                        End If
                    Next
                Next

                ' Children are stored by id. The merge height goes to record np of m_fnVal and is
                ' added to sumval, which CAHPrint uses as the total for its percentages.
                la(np - ni) = LOO(j)
                lb(np - ni) = LOO(i)
                FilePut(m_fnVal, delta, np)
                m_Info.sumval += delta

                dalpha = pi(LOO(j))
                DBETA = pi(LOO(i))
                pi(np) = dalpha + DBETA
                FileGet(m_fnLP, vi, LOO(j))
                FileGet(m_fnLP, vj, LOO(i))
                FilePut(m_fnLP, vi + vj, np)

                For ip = 1 To 2 * ni - np + 1
                    ' Lance-Williams update from the new node to each other active cluster: gamma
                    ' is d(k,j), dmin2 is d(k,i) and delta is d(i,j). Mono(np, ...) addresses
                    ' fresh records, because np is larger than every active id.
                    If Not ip = j And Not ip = i Then

                        aux = Mono(np, LOO(ip))
                        dgamma = pi(LOO(ip))
                        FileGet(m_fnDist, dmin, Mono(LOO(ip), LOO(j)))
                        gamma = dmin
                        FileGet(m_fnDist, dmin, Mono(LOO(ip), LOO(i)))
                        dmin2 = dmin

                        Select Case Linkage

                            Case Clustering.LinkageMethod.Ward, Clustering.LinkageMethod.Variance
                                ' With all three weights 1, gamma=4, dmin2=6 and delta=2, this
                                ' gives 8/3 + 12/3 - 2/3 = 6.
                                FilePut(m_fnDist, gamma * (dalpha + dgamma) / (dgamma + dalpha + DBETA) + dmin2 * (DBETA + dgamma) / (dgamma + dalpha + DBETA) - delta * dgamma / (dgamma + dalpha + DBETA), aux)

                            Case Clustering.LinkageMethod.Centroïd
                                ' With both weights 1 this is 0.5*gamma + 0.5*dmin2 - 0.25*delta.
                                FilePut(m_fnDist, gamma * dalpha / (dalpha + DBETA) + dmin2 * DBETA / (dalpha + DBETA) - delta * dalpha * DBETA / (dalpha + DBETA) / (dalpha + DBETA), aux)

                            Case Clustering.LinkageMethod.Average
                                ' Weights by leaf counts vi and vj, not by pi: vi=2, vj=1,
                                ' gamma=3, dmin2=6 gives 2 + 2 = 4.
                                FilePut(m_fnDist, CDbl(gamma * vi / (vi + vj) + dmin2 * vj / (vi + vj)), aux)

                            Case Clustering.LinkageMethod.Nearest
                                FilePut(m_fnDist, CDbl(IIf(gamma < dmin2, gamma, dmin2)), aux)

                            Case Clustering.LinkageMethod.Complete
                                FilePut(m_fnDist, CDbl(IIf(gamma < dmin2, dmin2, gamma)), aux)

                        End Select

                    End If
                Next
                ' Moves the surviving ids down in their existing order and appends np, so the
                ' active positions stay contiguous for the next search.
                cnt = 0
                For ip = 1 To 2 * ni - np + 1
                    If Not ip = j And Not ip = i Then
                        cnt = cnt + 1
                        LOO(cnt) = LOO(ip)
                    End If
                Next
                LOO(cnt + 1) = np
            Next
            Erase LOO
            Return True

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' LA and LB, along with m_fnVal and m_fnLP, must come from the same CAHLinkageFnt run. The
    ''' m_Info flags choose which sections are produced. Report text is collected in a temp file and
    ''' appended to rtf at the end, while the cluster summary is written to rtf directly before
    ''' that.
    ''' </summary>
    Private Function CAHPrint(ByVal rtf As RichTextBox, ByVal LA() As Integer, ByVal LB() As Integer) As Boolean

        Dim tempfile As String = System.IO.Path.GetTempFileName
        Dim listcl As New ArrayList

        Try

            Dim svalcum, valcor As Double
            Dim r, j1, j0, aux, np, cont, i As Integer
            Dim llp, llp2, s, defc As String
            Dim i1, i2 As Integer
            Dim Zlim(), Zlim2(), pas As Double
            Dim n, i0 As Integer
            Dim k, ii, jj, start As Integer
            Dim idcluster() As Integer
            Dim ValInfini, ValSup, resolution As Double
            Dim NiveauCourant, NiveauMax As Integer

            Dim fxp(), iorder(), ileaf() As Integer
            Dim rn(), rnpad() As String

            Dim fw As New StreamWriter(tempfile)

            Dim ni As Integer = m_Info.ni
            Dim nj As Integer = m_Info.nfin
            Dim valglo As Double = m_Info.sumval

            ReDim iorder(nj)
            ReDim fxp(ni)
            ReDim rn(ni)
            ReDim ileaf(ni)
            ReDim rnpad(ni)
            ReDim Zlim(ni)
            ReDim Zlim2(ni)
            Dim CP(140) As String

            'Histogramme vertical de hauteurs
            If m_Info.bhisto Then

                s += ChrW(12) & vbCrLf
                s += localres.GetString("out.120") & CType(valglo, String) & vbCrLf
                s += "*———————*———————————*———————*———————*" _
                     & "————————*————————*" & New String("—", 85) & vbCrLf
                s += localres.GetString("out.121") & vbCrLf
                s += "*———————*———————————*———————*———————*" _
                     & "————————*————————*" & New String("—", 85) & vbCrLf

                'D'après la théorie, les sommets de l'arbre sont ordonnés décroissants par
                'rapport à la hauteur. Donc nj indice de plus grande hauteur.

                For j0 = nj To ni + 1 Step -1
                    FileGet(m_fnVal, valcor, j0)
                    ' pas is the node's height as a percentage of all heights, and svalcum is the
                    ' running sum. The bar has pas*85/100 stars with a "|" after every 16, so
                    ' pas=40 gives 34 stars with separators after the 16th and 32nd.
                    pas = (valcor * 100 / valglo)
                    svalcum = svalcum + pas
                    i0 = CType(pas * 85 / 100, Integer)
                    s += "|"
                    ' Heights are printed multiplied by 1000 and truncated by Int.
                    s += j0.ToString.PadLeft(6) & " | " _
                         & Int(1000 * valcor).ToString.PadLeft(9) _
                         & " | " _
                         & LA(j0 - ni).ToString.PadLeft(5) _
                         & " | " & LB(j0 - ni).ToString.PadLeft(5) _
                         & " | " & Format(pas, "##0.00").PadLeft(6)
                    s += " |" & Format(svalcum, "##0.00").PadLeft(7) & " |"
                    n = 0
                    For i = 1 To i0
                        s = s & "*"
                        n = n + 1
                        If n = 16 Then
                            s = s & "|"
                            n = 0
                        End If
                    Next
                    fw.WriteLine(s)
                    s = ""
                Next

            End If

            'Calcul du vecteur fin de branche
            cont = 0
            ' iorder maps each id to the node that absorbed it, and the root maps to itself.
            For k = ni + 1 To nj
                ii = LA(k - ni)
                jj = LB(k - ni)
                iorder(ii) = k
                iorder(jj) = k
            Next
            iorder(nj) = nj

            If m_Info.savecluster Then
                ' The last nbcluster-1 merges are the nodes start..2*ni-1, and their children with
                ' ids below start are the clusters left by the cut. For example, ni=5 and
                ' nbcluster=2 give start=9, so the two children of node 9 become clusters 1 and 2.
                ' A cluster's number is its position in listcl plus 1.
                start = 2 * ni - m_Info.nbcluster + 1
                ReDim idcluster(ni)

                ' Liste des clusters pertinents.
                For k = start To 2 * ni - 1
                    If Not listcl.Contains(LA(k - ni)) AndAlso LA(k - ni) < start Then listcl.Add(LA(k - ni))
                    If Not listcl.Contains(LB(k - ni)) AndAlso LB(k - ni) < start Then listcl.Add(LB(k - ni))
                Next
                ' A cluster that is a single row is no merge node: its row is numbered here.
                For Each k In listcl
                    ' Clusters that are merge nodes are numbered later, when the main loop reaches
                    ' that node.
                    If k <= ni Then idcluster(k) = listcl.IndexOf(k) + 1
                Next
            End If

            'Classification
            If m_Info.bclass Then
                ' Table ordonnée suivant hauteur décroissante.
                llp += ChrW(12) & vbCrLf
                llp += "*——————*—————————*———————*———————*———————*" _
                       & New String("—", 108) & vbCrLf
                llp += localres.GetString("out.122") & vbCrLf
                llp += "*——————*—————————*———————*———————*———————*" _
                       & New String("—", 108) & vbCrLf
            End If

            For j0 = ni + 1 To nj

                FileGet(m_fnVal, valcor, j0)
                FileGet(m_fnLP, np, j0)
                fxp(1) = j0
                aux = 0 : i = 1
                ' fxp is an explicit stack. A leaf on top is recorded and popped; a node on top is
                ' replaced by LB with LA pushed above it, so LA's leaves come first. The loop ends
                ' when the stack is empty, leaving aux as the leaf count. For a node that merged 3
                ' and 5, the leaves come out as 3 then 5.
                Do
                    If fxp(i) <= ni Then
                        r = fxp(i)
                        aux = aux + 1
                        rn(aux) = m_Info.rnames(r)
                        ileaf(aux) = r
                        ' rnpad is filled from the end and rewritten on every pass, so after the
                        ' last pass it holds node nj's leaves in reverse order. Each name is
                        ' padded to 9 characters to line up with the tree's indent, and ileaf
                        ' likewise ends up holding nj's leaf order.
                        rnpad(ni - aux + 1) = Trim(m_Info.rnames(r)).PadLeft(9)
                        i = i - 1

                    Else
                        i1 = i + 1
                        i2 = fxp(i) - ni
                        fxp(i1) = LA(i2) : fxp(i) = LB(i2)
                        i = i + 1

                    End If
                Loop While i <> 0

                'Coupure : Identification des clusters
                If m_Info.nbcluster > 1 AndAlso listcl.Contains(j0) Then
                    ' idcluster exists only when savecluster is set; otherwise listcl is empty and
                    ' this block never runs.
                    For r = 1 To aux
                        idcluster(ileaf(r)) = listcl.IndexOf(j0) + 1
                    Next
                End If

                'Affichage des étapes
                If m_Info.bclass Then

                    llp += "|" & j0.ToString.PadLeft(6) _
                           & "|" _
                           & Int(1000 * valcor).ToString.PadLeft(8) _
                           & " |" _
                           & LA(j0 - ni).ToString.PadLeft(6) _
                           & " |" & LB(j0 - ni).ToString.PadLeft(6) _
                           & " |" & np.ToString.PadLeft(6) & " | "
                    cont = 0
                    For r = 1 To aux
                        llp += rn(r) & " "
                        cont += 1
                        ' Wraps after every 12 names. np is the size recorded for the node, which
                        ' equals aux, so no empty continuation row follows the last name.
                        If cont = 12 And Not r = np Then
                            llp += vbCrLf & "|      |         |       |       |       | "
                            cont = 0
                        End If
                    Next

                    llp += vbCrLf
                    llp += "*——————*—————————*———————*———————*———————*" _
                           & New String("—", 108)
                    fw.WriteLine(llp)
                    llp = ""

                End If
                ' Tags the first and last leaf of the node with a node id. Since j0 rises, a leaf
                ' keeps the id set by the last pass that touches it, and the tree section later
                ' turns that id into a height.
                Zlim(ileaf(1)) = iorder(j0) + 0.0001
                Zlim(ileaf(aux)) = iorder(ileaf(aux)) + 0.0001
            Next
            If m_Info.savecluster Then
                defc &= vbCrLf & vbCrLf
                defc &= localres.GetString("out.1") & vbCrLf & vbCrLf
                defc &= localres.GetString("out.2") & m_Info.nbcluster.ToString & vbCrLf & vbCrLf
                defc &= vbTab & localres.GetString("out.5") & vbTab & localres.GetString("out.4")
                defc &= vbCrLf
                For j1 = 0 To m_Info.nbcluster - 1
                    ' For each cluster, reads its id and its leaf count from m_fnLP.
                    FileGet(m_fnLP, np, CInt(listcl.Item(j1).ToString))
                    defc &= localres.GetString("out.3") & (j1 + 1).ToString & vbTab & listcl.Item(j1).ToString & vbTab & np.ToString & vbCrLf
                Next
                rtf.SelectedText = defc & vbCrLf & vbCrLf
                Dim sheet As SheetView = CType(cboStorage.SelectedItem, XSheet).SheetView
                Dim mybook As frmBook = CType(cboStorage.SelectedItem, XSheet).Book

                ' A missing book is created, and a missing sheet is created, added to the book and
                ' registered in the session tree.
                If mybook Is Nothing Then mybook = VST.fMainForm.NewDataBook(False, 0)

                If sheet Is Nothing Then
                    sheet = New SheetView
                    sheet.Tag = New Summary(True)
                    mybook.vspBook.Sheets.Add(sheet)
                    STAT.InsertSheetTreeNode(sheet, mybook, mybook.vspBook.Sheets.Count - 1, False)
                    If VST.fMainForm.dockManager.ControlPanes("Session").Pinned AndAlso STAT.GetBookNodeFrom(mybook).Selected Then
                        STAT.UpdateRightPane(STAT.GetBookNodeFrom(mybook))
                    End If

                End If

                Dim suffix As String = STAT.ColumnGetFreeSuffixe(sheet)

                With sheet
                    ' The cluster numbers go into a new column after the last data column, which
                    ' is added if needed. Row j1-1 receives the number for observation j1, and
                    ' observations never assigned stay 0.
                    Dim col As Integer = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
                    If col = .ColumnCount Then .ColumnCount += 1
                    .Columns.Item(col).Label = "cluster.id" & suffix
                    .Columns(col).Width = .Columns(col).GetPreferredWidth
                    For j1 = 1 To ni
                        .SetValue(j1 - 1, col, idcluster(j1))
                    Next
                End With

                With mybook
                    .Activate()
                    .vspBook.ActiveSheet = sheet
                    .SetChange(True, mybook, sheet)
                    .Show()
                End With
            End If

            'Arbre linéaire
            If m_Info.btree Then
                llp2 += ChrW(12) & vbCrLf
                llp2 &= localres.GetString("out.123") & vbCrLf & vbCrLf
                ' The nine spaces match the padded name width, and ten segments of 14 characters
                ' give the 140-column drawing width.
                llp2 += Space(9)          'Scales indices in earch row. space
                For i = 1 To 10
                    llp2 += New String("—", 13) & "+"
                Next
                llp2 += vbCrLf
                llp2 += vbCrLf
                For j0 = 1 To ni
                    ' Converts each leaf's tag back to a node id and replaces it with that node's
                    ' height.
                    aux = CType(Zlim(j0), Integer)
                    FileGet(m_fnVal, valcor, aux)
                    Zlim(j0) = valcor
                Next
                For j0 = 1 To ni
                    ' Puts the heights in display order, reversed to match rnpad.
                    Zlim2(ni - j0 + 1) = Zlim(ileaf(j0))
                Next
                FileGet(m_fnVal, valcor, ni + 1)
                ValInfini = valcor
                FileGet(m_fnVal, valcor, nj)
                ValSup = valcor
                ' Maps heights linearly onto 140 columns between the height of the first merge and
                ' that of node nj. With ValInfini=2 and ValSup=9 the resolution is 20, so a height
                ' of 5.5 lands in column 3.5*20 + 1 = 71.
                resolution = 140 / (ValSup - ValInfini)
                For j0 = 1 To ni - 1
                    NiveauCourant = CType(((Zlim2(j0) - ValInfini) * resolution + 1), Integer)
                    If NiveauCourant <= 1 Then NiveauCourant = 1
                    If NiveauCourant > 140 Then NiveauCourant = 140
                    ' NiveauMax is the widest level seen so far. Each row is printed out to that
                    ' width, so connector columns left in CP by earlier rows carry on.
                    NiveauMax = IIf(NiveauCourant > NiveauMax, NiveauCourant, NiveauMax)
                    For i = 1 To NiveauCourant
                        CP(i) = "-"
                    Next
                    CP(NiveauCourant) = "*"
                    llp2 &= rnpad(j0)
                    For n = 1 To NiveauMax
                        llp2 &= CP(n)
                    Next
                    llp2 &= vbCrLf & Space(9)
                    ' On the second line of each row, columns left of the level are blanked and
                    ' the remaining dashes and stars become "|", which carries the vertical
                    ' connectors down to later rows.
                    If NiveauCourant <> 1 Then
                        NiveauCourant = NiveauCourant - 1
                        For n = 1 To NiveauCourant
                            CP(n) = " "
                        Next
                    End If
                    For n = 1 To NiveauMax
                        If CP(n) = "-" Or CP(n) = "*" Then CP(n) = "|"
                        llp2 &= CP(n)
                    Next
                    fw.WriteLine(llp2)
                    llp2 = ""
                Next
                ' The last leaf gets no row of its own in the loop and is drawn as a full-width
                ' baseline.
                llp2 &= rnpad(ni) & New String("-", 140)
                fw.WriteLine(llp2)
                llp2 = ""
            End If

            fw.Close()

            Dim frt As New StreamReader(tempfile)
            With rtf
                ' Appends a space, selects it, sets Courier New 9 and then replaces the selection
                ' with the report. The inserted text therefore takes the fixed-width font that the
                ' column alignment needs.
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = frt.ReadToEnd

            End With
            frt.Close()


            Erase iorder, fxp, rn, ileaf, rnpad, Zlim, Zlim2, CP

            Return True

        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            Try
                File.Delete(tempfile)
            Catch ex As IOException
            End Try
        End Try

    End Function

#End Region

#Region "Ext - Function"

    ''' <summary>
    ''' Gives the packed lower-triangle index of the pair (i,k) regardless of argument order:
    ''' Mono(1,2)=1, Mono(1,3)=2, Mono(2,3)=Mono(3,2)=3. (k-1)*(k-2) is always even, so the division
    ''' is exact.
    ''' </summary>
    Private Function Mono(ByVal i As Integer, ByVal k As Integer) As Integer

        If i < k Then
            Mono = i + (k - 1) * (k - 2) / 2
        Else
            Mono = k + (i - 1) * (i - 2) / 2
        End If

    End Function

#End Region

#Region "Help Management"

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Setting Handled stops the request from also reaching the form's own help handler.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub


#End Region

End Class
