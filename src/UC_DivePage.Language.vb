' Switches the dive page's captions and cached texts to the language chosen by a key string.
' Language first passes the key to two child objects, then runs one Select Case branch that sets
' label texts, resizes eight labels' fonts and fills string fields. After the Select, the
' DisplayBuhlSegments mode picks which of the seven _C texts goes to Label170b, to the matching
' Label170 on the main form's UC_SecPl, and to Label208. Those texts are read right after the
' branch fills them, so the branch must run first. The class also declares a display-mode enum and
' small structures that convert Object arguments into typed fields.
Partial Public Class UC_DivePage
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Exposes DiverNbr as a Byte so it can be used as this page's index into the main form's
    ''' per-diver data; Language adds one to it before indexing.
    ''' </summary>
    Private ReadOnly Property DGS_Idx As Byte
        Get
            Return DiverNbr
        End Get
    End Property
    ''' <summary>
    ''' Chooses which _C texts Language shows in Label170b and Label208. As an enum field it starts
    ''' at Mode0 (0) until assigned, so by default Label170b shows _C00 and Label208 shows _C04.
    ''' </summary>
    Private DisplayBuhlSegments As BuhlDisplayMode


    ''' <summary>
    ''' Applies one language to the page. Each branch fills the same set of labels and fields, so
    ''' the visible state after a call depends only on the last key passed, not on earlier calls.
    ''' Calling it again with a different key overwrites every text, font size and cached field that
    ''' the branches set.
    ''' </summary>
    Public Sub Language(ByVal _language As String)
        ' The key goes to the two child objects unchanged, before this control's own labels are
        ' set; their texts do not depend on anything set below.
        DiveInfoBig.Language(_language)
        ChartScalingForm.Language(_language)

        ' Cases are tried top to bottom and the first whose value equals _language runs. Each Case
        ' value is computed by a call at the time of comparison. A key that matches none of the
        ' first three falls through to Case Else, so the page never keeps a partial set of old
        ' texts.
        Select Case _language
            ' First branch. Groups of labels below are given the same source call, so they show
            ' one shared caption.
            Case TalneVik.ajd.alo.bE()
                Label61.Text = TalneVik.ajd.alo.vA()

                ' These four labels share one caption in every branch, each branch using a
                ' different single call for them.
                Label95.Text = TalneVik.ajd.alo.va()
                Label16.Text = TalneVik.ajd.alo.va()
                Label69.Text = TalneVik.ajd.alo.va()
                Label63.Text = TalneVik.ajd.alo.va()

                Label59.Text = TalneVik.ajd.alo.vB()

                Label18.Text = TalneVik.ajd.alo.vB()

                Label89.Text = TalneVik.ajd.alo.vb()
                Label45.Text = TalneVik.ajd.alo.vb()

                Label85.Text = TalneVik.ajd.alo.vC()
                Label22.Text = TalneVik.ajd.alo.vC()
                Label49.Text = TalneVik.ajd.alo.vC()
                Label11.Text = TalneVik.ajd.alo.vC()

                Label81.Text = TalneVik.ajd.alo.vc()
                Label20.Text = TalneVik.ajd.alo.vc()
                Label51.Text = TalneVik.ajd.alo.vc()
                Label13.Text = TalneVik.ajd.alo.vc()


                ' Each font is rebuilt from the label's current family at a fixed size with bold
                ' set. All four branches do this, so after a call to the 7-point branch, a later
                ' call to any other branch brings these eight labels back to 10 points.
                Label85.Font = New Drawing.Font(Label85.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label22.Font = New Drawing.Font(Label22.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label49.Font = New Drawing.Font(Label49.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label11.Font = New Drawing.Font(Label11.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label81.Font = New Drawing.Font(Label81.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label20.Font = New Drawing.Font(Label20.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label51.Font = New Drawing.Font(Label51.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label13.Font = New Drawing.Font(Label13.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label87.Text = TalneVik.ajd.alo.vD()
                Label24.Text = TalneVik.ajd.alo.vD()
                Label9.Text = TalneVik.ajd.alo.vD()

                Label93.Text = TalneVik.ajd.alo.vd()
                Label71.Text = TalneVik.ajd.alo.vd()
                Label65.Text = TalneVik.ajd.alo.vd()

                Label83.Text = TalneVik.ajd.alo.vE()
                Label26.Text = TalneVik.ajd.alo.vE()
                Label7.Text = TalneVik.ajd.alo.vE()

                ' Label7b and Label38 get their text from the same call in all four branches;
                ' Label1 shares it only in the third branch.
                Label7b.Text = TalneVik.ajd.alo.Ub()

                Label1.Text = TalneVik.ajd.alo.ve()
                Label38.Text = TalneVik.ajd.alo.Ub()

                Label79.Text = TalneVik.ajd.alo.vF()
                Label30.Text = TalneVik.ajd.alo.vF()
                Label5.Text = TalneVik.ajd.alo.vF()

                Label57.Text = TalneVik.ajd.alo.eD()
                Label33.Text = TalneVik.ajd.alo.vf()
                Label47.Text = TalneVik.ajd.alo.ed()

                Label160.Text = TalneVik.ajd.alo.UN()

                Label75.Text = TalneVik.ajd.alo.vG()
                Label40.Text = TalneVik.ajd.alo.vG()
                Label3.Text = TalneVik.ajd.alo.vG()

                Label124.Text = TalneVik.ajd.alo.vg()

                Label73.Text = TalneVik.ajd.alo.vH()
                Label42.Text = TalneVik.ajd.alo.vH()

                Label99.Text = TalneVik.ajd.alo.vh()

                Label46.Text = TalneVik.ajd.alo.vI()

                Label76.Text = TalneVik.ajd.alo.vi()

                Label37.Text = TalneVik.ajd.alo.vJ()

                Label64.Text = TalneVik.ajd.alo.vj()

                Label82.Text = TalneVik.ajd.alo.vK()

                Label138.Text = TalneVik.ajd.alo.tM()

                Label125.Text = TalneVik.ajd.alo.vk()

                ' Label206 and Label225 receive th() in all four branches, so their text is the
                ' same whatever key is passed.
                Label206.Text = TalneVik.ajd.alo.th()
                Label225.Text = TalneVik.ajd.alo.th()

                Label63b.Text = TalneVik.ajd.alo.vL()

                Label195.Text = TalneVik.ajd.alo.vl()

                Label170.Text = TalneVik.ajd.alo.vM()

                ' The seven _C texts are stored in fields and not written to labels here. The If
                ' chains after the Select read them and pick one or two according to
                ' DisplayBuhlSegments.
                _C00 = TalneVik.ajd.alo.vm()
                _C01 = TalneVik.ajd.alo.vN()
                _C02 = TalneVik.ajd.alo.vn()
                _C03 = TalneVik.ajd.alo.vO()
                _C04 = TalneVik.ajd.alo.vo()
                _C05 = TalneVik.ajd.alo.vP()
                _C10 = TalneVik.ajd.alo.vp()

                Label669.Text = TalneVik.ajd.alo.vQ()

                Label2.Text = TalneVik.ajd.alo.vq()

                Label629.Text = TalneVik.ajd.alo.vR()

                Label178.Text = TalneVik.ajd.alo.vr()

                Label645.Text = TalneVik.ajd.alo.vS()

                Label657.Text = TalneVik.ajd.alo.vs()

                ' Label186, Label191 and Label188 share one source in each branch, as do Label602
                ' with Label610 and Label496 with Label487.
                Label186.Text = TalneVik.ajd.alo.UW()

                Label500.Text = TalneVik.ajd.alo.vT()

                Label602.Text = TalneVik.ajd.alo.vt()

                Label496.Text = TalneVik.ajd.alo.vU()

                Label194.Text = TalneVik.ajd.alo.vu()

                Label191.Text = TalneVik.ajd.alo.UW()

                Label508.Text = TalneVik.ajd.alo.vV()

                Label610.Text = TalneVik.ajd.alo.vt()

                Label487.Text = TalneVik.ajd.alo.vU()

                Label721.Text = TalneVik.ajd.alo.vv()

                Label188.Text = TalneVik.ajd.alo.UW()

                Label713.Text = TalneVik.ajd.alo.vW()

                ' freeDivingSymbol is set next to Label32 in each branch and kept in a field, so
                ' later reads see the text of the last branch that ran.
                Label32.Text = TalneVik.ajd.alo.PY()
                freeDivingSymbol = TalneVik.ajd.alo.Ff()

                ' The _Txt fields hold texts that no label receives in this method. They keep the
                ' last branch's values until Language is called again.
                _Txt799 = TalneVik.ajd.alo.vw()

                _Txt731 = TalneVik.ajd.alo.vX()

                _Txt806 = TalneVik.ajd.alo.vx()

                _Txt926 = TalneVik.ajd.alo.vY()

                _Txt160 = TalneVik.ajd.alo.UN()

                _Txt741 = TalneVik.ajd.alo.vy()

                _Txt923 = TalneVik.ajd.alo.vZ()

                _Txt1977 = TalneVik.ajd.alo.vz()

                _Txt1952 = TalneVik.ajd.alo.WA()

                _Txt1964 = TalneVik.ajd.alo.Wa()

                _Txt1946 = TalneVik.ajd.alo.WB()

                _Txt1970 = TalneVik.ajd.alo.Wb()

                _Txt1942 = TalneVik.ajd.alo.WC()

                _Txt1961 = TalneVik.ajd.alo.Wc()

                _Txt1949 = TalneVik.ajd.alo.WD()

                _Txt1975 = TalneVik.ajd.alo.Wd()

                _Txt1959 = TalneVik.ajd.alo.WE()

                _Txt1968 = TalneVik.ajd.alo.We()

                _Txt1956 = TalneVik.ajd.alo.WF()

                _Txt1973 = TalneVik.ajd.alo.Wf()

                _Txt1953 = TalneVik.ajd.alo.WG()

                _Txt1967 = TalneVik.ajd.alo.ec()

                _Txt1971 = TalneVik.ajd.alo.Wg()

                _Txt1948 = TalneVik.ajd.alo.WH()

                _Txt1976 = TalneVik.ajd.alo.Wh()

                _Txt1951 = TalneVik.ajd.alo.WI()

                _Txt1963 = TalneVik.ajd.alo.Wi()


            ' Second branch. The comparison value here is passed through LCase first, so _language
            ' matches only when it equals that lower-cased form.
            Case LCase(TalneVik.ajd.alo.be())
                Label61.Text = TalneVik.ajd.alo.WJ()

                Label95.Text = TalneVik.ajd.alo.Wj()
                Label16.Text = TalneVik.ajd.alo.Wj()
                Label69.Text = TalneVik.ajd.alo.Wj()
                Label63.Text = TalneVik.ajd.alo.Wj()

                Label59.Text = TalneVik.ajd.alo.WK()

                Label18.Text = TalneVik.ajd.alo.WK()

                Label89.Text = TalneVik.ajd.alo.Wk()
                Label45.Text = TalneVik.ajd.alo.Wk()

                Label85.Text = TalneVik.ajd.alo.WL()
                Label22.Text = TalneVik.ajd.alo.WL()
                Label49.Text = TalneVik.ajd.alo.WL()
                Label11.Text = TalneVik.ajd.alo.WL()

                ' Label81's group and Label87's group reuse the same calls as the first branch,
                ' and Label1 again gets ve(). Only the other captions differ from the first
                ' branch.
                Label81.Text = TalneVik.ajd.alo.vc()
                Label20.Text = TalneVik.ajd.alo.vc()
                Label51.Text = TalneVik.ajd.alo.vc()
                Label13.Text = TalneVik.ajd.alo.vc()


                ' Same 10-point bold rebuild as the first branch, needed because the previous call
                ' may have left these labels at 7 points.
                Label85.Font = New Drawing.Font(Label85.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label22.Font = New Drawing.Font(Label22.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label49.Font = New Drawing.Font(Label49.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label11.Font = New Drawing.Font(Label11.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label81.Font = New Drawing.Font(Label81.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label20.Font = New Drawing.Font(Label20.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label51.Font = New Drawing.Font(Label51.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label13.Font = New Drawing.Font(Label13.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label87.Text = TalneVik.ajd.alo.vD()
                Label24.Text = TalneVik.ajd.alo.vD()
                Label9.Text = TalneVik.ajd.alo.vD()

                Label93.Text = TalneVik.ajd.alo.Wl()
                Label71.Text = TalneVik.ajd.alo.Wl()
                Label65.Text = TalneVik.ajd.alo.Wl()

                Label83.Text = TalneVik.ajd.alo.WM()
                Label26.Text = TalneVik.ajd.alo.WM()
                Label7.Text = TalneVik.ajd.alo.WM()

                Label7b.Text = TalneVik.ajd.alo.Wm()

                Label1.Text = TalneVik.ajd.alo.ve()
                Label38.Text = TalneVik.ajd.alo.Wm()

                Label79.Text = TalneVik.ajd.alo.WN()
                Label30.Text = TalneVik.ajd.alo.WN()
                Label5.Text = TalneVik.ajd.alo.WN()

                Label57.Text = TalneVik.ajd.alo.el()
                Label33.Text = TalneVik.ajd.alo.Wn()
                Label47.Text = TalneVik.ajd.alo.eM()

                Label160.Text = TalneVik.ajd.alo.WO()

                Label75.Text = TalneVik.ajd.alo.Wo()
                Label40.Text = TalneVik.ajd.alo.Wo()
                Label3.Text = TalneVik.ajd.alo.Wo()

                Label124.Text = TalneVik.ajd.alo.WP()

                Label73.Text = TalneVik.ajd.alo.Wp()
                Label42.Text = TalneVik.ajd.alo.Wp()

                Label99.Text = TalneVik.ajd.alo.WQ()

                Label46.Text = TalneVik.ajd.alo.Wq()

                Label76.Text = TalneVik.ajd.alo.WR()

                Label37.Text = TalneVik.ajd.alo.Wr()

                Label64.Text = TalneVik.ajd.alo.WS()

                Label82.Text = TalneVik.ajd.alo.Ws()

                Label138.Text = TalneVik.ajd.alo.WT()

                Label125.Text = TalneVik.ajd.alo.Wt()

                Label206.Text = TalneVik.ajd.alo.th()
                Label225.Text = TalneVik.ajd.alo.th()

                Label63b.Text = TalneVik.ajd.alo.WU()

                Label195.Text = TalneVik.ajd.alo.Wu()

                Label170.Text = TalneVik.ajd.alo.WV()

                _C00 = TalneVik.ajd.alo.Wv()
                _C01 = TalneVik.ajd.alo.WW()
                _C02 = TalneVik.ajd.alo.Ww()
                _C03 = TalneVik.ajd.alo.WX()
                _C04 = TalneVik.ajd.alo.Wx()
                _C05 = TalneVik.ajd.alo.WY()
                _C10 = TalneVik.ajd.alo.Wy()

                Label669.Text = TalneVik.ajd.alo.WZ()

                Label2.Text = TalneVik.ajd.alo.Wz()

                Label629.Text = TalneVik.ajd.alo.wA()

                Label178.Text = TalneVik.ajd.alo.wa()

                Label645.Text = TalneVik.ajd.alo.wB()

                Label657.Text = TalneVik.ajd.alo.wb()

                Label186.Text = TalneVik.ajd.alo.wC()

                Label500.Text = TalneVik.ajd.alo.wc()

                Label602.Text = TalneVik.ajd.alo.wD()

                Label496.Text = TalneVik.ajd.alo.wd()

                Label194.Text = TalneVik.ajd.alo.wE()

                Label191.Text = TalneVik.ajd.alo.wC()

                Label508.Text = TalneVik.ajd.alo.we()

                Label610.Text = TalneVik.ajd.alo.wD()

                Label487.Text = TalneVik.ajd.alo.wd()

                Label721.Text = TalneVik.ajd.alo.wF()

                Label188.Text = TalneVik.ajd.alo.wC()

                Label713.Text = TalneVik.ajd.alo.wf()

                Label32.Text = TalneVik.ajd.alo.pI()
                freeDivingSymbol = TalneVik.ajd.alo.FH()

                _Txt799 = TalneVik.ajd.alo.wG()

                _Txt731 = TalneVik.ajd.alo.wg()

                _Txt806 = TalneVik.ajd.alo.wH()

                _Txt926 = TalneVik.ajd.alo.wH()

                _Txt160 = TalneVik.ajd.alo.WO()

                _Txt741 = TalneVik.ajd.alo.wh()

                _Txt923 = TalneVik.ajd.alo.wI()

                _Txt1977 = TalneVik.ajd.alo.wi()

                _Txt1952 = TalneVik.ajd.alo.wJ()

                _Txt1964 = TalneVik.ajd.alo.wj()

                _Txt1946 = TalneVik.ajd.alo.wK()

                _Txt1970 = TalneVik.ajd.alo.wk()

                _Txt1942 = TalneVik.ajd.alo.wL()

                _Txt1961 = TalneVik.ajd.alo.wl()

                _Txt1949 = TalneVik.ajd.alo.wM()

                _Txt1975 = TalneVik.ajd.alo.wm()

                _Txt1959 = TalneVik.ajd.alo.wN()

                _Txt1968 = TalneVik.ajd.alo.wn()

                _Txt1956 = TalneVik.ajd.alo.wO()

                _Txt1973 = TalneVik.ajd.alo.wo()

                _Txt1953 = TalneVik.ajd.alo.wP()

                _Txt1967 = TalneVik.ajd.alo.PZ()

                _Txt1971 = TalneVik.ajd.alo.wp()

                _Txt1948 = TalneVik.ajd.alo.wQ()

                _Txt1976 = TalneVik.ajd.alo.wq()

                _Txt1951 = TalneVik.ajd.alo.wR()

                _Txt1963 = TalneVik.ajd.alo.wr()


            ' Third branch. It is the only one that sets the eight grouped labels to 7 points.
            Case TalneVik.ajd.alo.bF()
                Label61.Text = TalneVik.ajd.alo.wS()

                Label95.Text = TalneVik.ajd.alo.LM()
                Label16.Text = TalneVik.ajd.alo.LM()
                Label69.Text = TalneVik.ajd.alo.LM()
                Label63.Text = TalneVik.ajd.alo.LM()

                Label59.Text = TalneVik.ajd.alo.ws()

                Label18.Text = TalneVik.ajd.alo.ws()

                Label89.Text = TalneVik.ajd.alo.ws()
                Label45.Text = TalneVik.ajd.alo.ws()

                Label85.Text = TalneVik.ajd.alo.wT()
                Label22.Text = TalneVik.ajd.alo.wT()
                Label49.Text = TalneVik.ajd.alo.wT()
                Label11.Text = TalneVik.ajd.alo.wT()

                Label81.Text = TalneVik.ajd.alo.wt()
                Label20.Text = TalneVik.ajd.alo.wt()
                Label51.Text = TalneVik.ajd.alo.wt()
                Label13.Text = TalneVik.ajd.alo.wt()


                ' A smaller size than the 10 points used in the other branches. Any change to
                ' these sizes has to be kept in step across all four branches.
                Label85.Font = New Drawing.Font(Label85.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label22.Font = New Drawing.Font(Label22.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label49.Font = New Drawing.Font(Label49.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label11.Font = New Drawing.Font(Label11.Font.FontFamily, 7.0F, FontStyle.Bold)

                Label81.Font = New Drawing.Font(Label81.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label20.Font = New Drawing.Font(Label20.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label51.Font = New Drawing.Font(Label51.Font.FontFamily, 7.0F, FontStyle.Bold)
                Label13.Font = New Drawing.Font(Label13.Font.FontFamily, 7.0F, FontStyle.Bold)

                Label87.Text = TalneVik.ajd.alo.wU()
                Label24.Text = TalneVik.ajd.alo.wU()
                Label9.Text = TalneVik.ajd.alo.wU()

                Label93.Text = TalneVik.ajd.alo.wu()
                Label71.Text = TalneVik.ajd.alo.wu()
                Label65.Text = TalneVik.ajd.alo.wu()

                Label83.Text = TalneVik.ajd.alo.wV()
                Label26.Text = TalneVik.ajd.alo.wV()
                Label7.Text = TalneVik.ajd.alo.wV()

                ' In this branch Label7b, Label1 and Label38 all show one text; the other branches
                ' give Label1 its own call.
                Label7b.Text = TalneVik.ajd.alo.wv()

                Label1.Text = TalneVik.ajd.alo.wv()
                Label38.Text = TalneVik.ajd.alo.wv()

                Label79.Text = TalneVik.ajd.alo.sO()
                Label30.Text = TalneVik.ajd.alo.sO()
                Label5.Text = TalneVik.ajd.alo.sO()

                Label57.Text = TalneVik.ajd.alo.eu()
                Label33.Text = TalneVik.ajd.alo.wW()
                Label47.Text = TalneVik.ajd.alo.eV()

                Label160.Text = TalneVik.ajd.alo.ww()

                Label75.Text = TalneVik.ajd.alo.gU()
                Label40.Text = TalneVik.ajd.alo.gU()
                Label3.Text = TalneVik.ajd.alo.gU()

                Label124.Text = TalneVik.ajd.alo.wX()

                Label73.Text = TalneVik.ajd.alo.wx()
                Label42.Text = TalneVik.ajd.alo.wx()

                Label99.Text = TalneVik.ajd.alo.wY()

                Label46.Text = TalneVik.ajd.alo.wy()

                Label76.Text = TalneVik.ajd.alo.wZ()

                Label37.Text = TalneVik.ajd.alo.wz()

                Label64.Text = TalneVik.ajd.alo.XA()

                Label82.Text = TalneVik.ajd.alo.Xa()

                Label138.Text = TalneVik.ajd.alo.XB()

                Label125.Text = TalneVik.ajd.alo.Xb()

                Label206.Text = TalneVik.ajd.alo.th()
                Label225.Text = TalneVik.ajd.alo.th()

                Label63b.Text = TalneVik.ajd.alo.XC()

                Label195.Text = TalneVik.ajd.alo.TZ()

                Label170.Text = TalneVik.ajd.alo.Xc()

                ' The _C texts of this branch are selected the same way after the Select; only
                ' their sources differ.
                _C00 = TalneVik.ajd.alo.XD()
                _C01 = TalneVik.ajd.alo.Xd()
                _C02 = TalneVik.ajd.alo.XE()
                _C03 = TalneVik.ajd.alo.Xe()
                _C04 = TalneVik.ajd.alo.Xb()
                _C05 = TalneVik.ajd.alo.XF()
                _C10 = TalneVik.ajd.alo.Xf()

                Label669.Text = TalneVik.ajd.alo.XG()

                Label2.Text = TalneVik.ajd.alo.wS()

                Label629.Text = TalneVik.ajd.alo.Xg()

                Label178.Text = TalneVik.ajd.alo.XH()

                Label645.Text = TalneVik.ajd.alo.Xh()

                Label657.Text = TalneVik.ajd.alo.XI()

                Label186.Text = TalneVik.ajd.alo.Xi()

                Label500.Text = TalneVik.ajd.alo.XJ()

                Label602.Text = TalneVik.ajd.alo.Xj()

                Label496.Text = TalneVik.ajd.alo.XK()

                Label194.Text = TalneVik.ajd.alo.Xk()

                Label191.Text = TalneVik.ajd.alo.Xi()

                Label508.Text = TalneVik.ajd.alo.XL()

                Label610.Text = TalneVik.ajd.alo.Xj()

                Label487.Text = TalneVik.ajd.alo.XK()

                Label721.Text = TalneVik.ajd.alo.Xl()

                Label188.Text = TalneVik.ajd.alo.Xi()

                Label713.Text = TalneVik.ajd.alo.XM()

                Label32.Text = TalneVik.ajd.alo.Xm()
                freeDivingSymbol = TalneVik.ajd.alo.Fi()

                _Txt799 = TalneVik.ajd.alo.XN()

                _Txt731 = TalneVik.ajd.alo.Xn()

                _Txt806 = TalneVik.ajd.alo.XO()

                _Txt926 = TalneVik.ajd.alo.Xo()

                _Txt160 = TalneVik.ajd.alo.ww()

                _Txt741 = TalneVik.ajd.alo.XP()

                _Txt923 = TalneVik.ajd.alo.Xp()

                _Txt1977 = TalneVik.ajd.alo.XQ()

                _Txt1952 = TalneVik.ajd.alo.Xq()

                _Txt1964 = TalneVik.ajd.alo.XR()

                _Txt1946 = TalneVik.ajd.alo.Xr()

                _Txt1970 = TalneVik.ajd.alo.XS()

                _Txt1942 = TalneVik.ajd.alo.Xs()

                _Txt1961 = TalneVik.ajd.alo.XT()

                _Txt1949 = TalneVik.ajd.alo.Xt()

                _Txt1975 = TalneVik.ajd.alo.XU()

                _Txt1959 = TalneVik.ajd.alo.Xu()

                _Txt1968 = TalneVik.ajd.alo.XV()

                _Txt1956 = TalneVik.ajd.alo.Xv()

                _Txt1973 = TalneVik.ajd.alo.XW()

                _Txt1953 = TalneVik.ajd.alo.Xw()

                _Txt1967 = TalneVik.ajd.alo.XX()

                _Txt1971 = TalneVik.ajd.alo.Xx()

                _Txt1948 = TalneVik.ajd.alo.XY()

                _Txt1976 = TalneVik.ajd.alo.Xy()

                _Txt1951 = TalneVik.ajd.alo.XZ()

                _Txt1963 = TalneVik.ajd.alo.Xz()

            ' Fallback for any key not matched above. This is what makes an unknown or mistyped
            ' key still give a complete set of texts.
            Case Else
                Label61.Text = TalneVik.ajd.alo.Us()

                Label95.Text = TalneVik.ajd.alo.TB()
                Label16.Text = TalneVik.ajd.alo.TB()
                Label69.Text = TalneVik.ajd.alo.TB()
                Label63.Text = TalneVik.ajd.alo.TB()

                Label59.Text = TalneVik.ajd.alo.xA()

                Label18.Text = TalneVik.ajd.alo.xA()

                Label89.Text = TalneVik.ajd.alo.xA()
                Label45.Text = TalneVik.ajd.alo.xA()

                Label85.Text = TalneVik.ajd.alo.xa()
                Label22.Text = TalneVik.ajd.alo.xa()
                Label49.Text = TalneVik.ajd.alo.xa()
                Label11.Text = TalneVik.ajd.alo.xa()

                Label81.Text = TalneVik.ajd.alo.sX()
                Label20.Text = TalneVik.ajd.alo.sX()
                Label51.Text = TalneVik.ajd.alo.sX()
                Label13.Text = TalneVik.ajd.alo.sX()


                Label85.Font = New Drawing.Font(Label85.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label22.Font = New Drawing.Font(Label22.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label49.Font = New Drawing.Font(Label49.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label11.Font = New Drawing.Font(Label11.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label81.Font = New Drawing.Font(Label81.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label20.Font = New Drawing.Font(Label20.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label51.Font = New Drawing.Font(Label51.Font.FontFamily, 10.0F, FontStyle.Bold)
                Label13.Font = New Drawing.Font(Label13.Font.FontFamily, 10.0F, FontStyle.Bold)

                Label87.Text = TalneVik.ajd.alo.JE()
                Label24.Text = TalneVik.ajd.alo.JE()
                Label9.Text = TalneVik.ajd.alo.JE()

                Label93.Text = TalneVik.ajd.alo.TX()
                Label71.Text = TalneVik.ajd.alo.TX()
                Label65.Text = TalneVik.ajd.alo.TX()

                Label83.Text = TalneVik.ajd.alo.Dm()
                Label26.Text = TalneVik.ajd.alo.Dm()
                Label7.Text = TalneVik.ajd.alo.Dm()

                Label7b.Text = TalneVik.ajd.alo.xB()

                Label1.Text = TalneVik.ajd.alo.sQ()
                Label38.Text = TalneVik.ajd.alo.xB()

                Label79.Text = TalneVik.ajd.alo.sO()
                Label30.Text = TalneVik.ajd.alo.sO()
                Label5.Text = TalneVik.ajd.alo.sO()

                Label57.Text = TalneVik.ajd.alo.Do()
                Label33.Text = TalneVik.ajd.alo.Va()
                Label47.Text = TalneVik.ajd.alo.EC()

                ' This branch shares several sources with the first one: UN() for Label160 and
                ' _Txt160, tM() for Label138, UW() for the three grouped labels, and ec() for
                ' _Txt1967.
                Label160.Text = TalneVik.ajd.alo.UN()

                Label75.Text = TalneVik.ajd.alo.tw()
                Label40.Text = TalneVik.ajd.alo.tw()
                Label3.Text = TalneVik.ajd.alo.tw()

                Label124.Text = TalneVik.ajd.alo.NW()

                Label73.Text = TalneVik.ajd.alo.Dg()
                Label42.Text = TalneVik.ajd.alo.Dg()

                Label99.Text = TalneVik.ajd.alo.UO()

                Label46.Text = TalneVik.ajd.alo.Uj()

                Label76.Text = TalneVik.ajd.alo.UG()

                Label37.Text = TalneVik.ajd.alo.tx()

                Label64.Text = TalneVik.ajd.alo.xb()

                Label82.Text = TalneVik.ajd.alo.ti()

                Label138.Text = TalneVik.ajd.alo.tM()

                Label125.Text = TalneVik.ajd.alo.tk()

                Label206.Text = TalneVik.ajd.alo.th()
                Label225.Text = TalneVik.ajd.alo.th()

                Label63b.Text = TalneVik.ajd.alo.xC()

                Label195.Text = TalneVik.ajd.alo.TZ()

                Label170.Text = TalneVik.ajd.alo.tN()

                ' Fills the same seven _C fields as the other branches, so the mode selection
                ' below finds a value however the Select ended.
                _C00 = TalneVik.ajd.alo.uP()
                _C01 = TalneVik.ajd.alo.HK()
                _C02 = TalneVik.ajd.alo.xc()
                _C03 = TalneVik.ajd.alo.xD()
                _C04 = TalneVik.ajd.alo.xd()
                _C05 = TalneVik.ajd.alo.xE()
                _C10 = TalneVik.ajd.alo.xe()

                Label669.Text = TalneVik.ajd.alo.UR()

                Label2.Text = TalneVik.ajd.alo.Ur()

                Label629.Text = TalneVik.ajd.alo.UZ()

                Label178.Text = TalneVik.ajd.alo.UU()

                Label645.Text = TalneVik.ajd.alo.UV()

                Label657.Text = TalneVik.ajd.alo.UY()

                Label186.Text = TalneVik.ajd.alo.UW()

                Label500.Text = TalneVik.ajd.alo.uK()

                Label602.Text = TalneVik.ajd.alo.ud()

                Label496.Text = TalneVik.ajd.alo.xF()

                Label194.Text = TalneVik.ajd.alo.xf()

                Label191.Text = TalneVik.ajd.alo.UW()

                Label508.Text = TalneVik.ajd.alo.uf()

                Label610.Text = TalneVik.ajd.alo.ud()

                Label487.Text = TalneVik.ajd.alo.xF()

                Label721.Text = TalneVik.ajd.alo.xG()

                Label188.Text = TalneVik.ajd.alo.UW()

                Label713.Text = TalneVik.ajd.alo.xg()

                Label32.Text = TalneVik.ajd.alo.dI()
                freeDivingSymbol = TalneVik.ajd.alo.Fe()

                _Txt799 = TalneVik.ajd.alo.VG()

                _Txt731 = TalneVik.ajd.alo.Vg()

                _Txt806 = TalneVik.ajd.alo.VH()

                _Txt926 = TalneVik.ajd.alo.Vh()

                _Txt160 = TalneVik.ajd.alo.UN()

                _Txt741 = TalneVik.ajd.alo.VI()

                _Txt923 = TalneVik.ajd.alo.Vi()

                _Txt1977 = TalneVik.ajd.alo.VJ()

                _Txt1952 = TalneVik.ajd.alo.Vj()

                _Txt1964 = TalneVik.ajd.alo.VK()

                _Txt1946 = TalneVik.ajd.alo.Vk()

                _Txt1970 = TalneVik.ajd.alo.VL()

                _Txt1942 = TalneVik.ajd.alo.Vl()

                _Txt1961 = TalneVik.ajd.alo.DE()

                _Txt1949 = TalneVik.ajd.alo.dD()

                _Txt1975 = TalneVik.ajd.alo.VM()

                _Txt1959 = TalneVik.ajd.alo.Vm()

                _Txt1968 = TalneVik.ajd.alo.VN()

                _Txt1956 = TalneVik.ajd.alo.Vn()

                _Txt1973 = TalneVik.ajd.alo.VO()

                _Txt1953 = TalneVik.ajd.alo.Vo()

                _Txt1967 = TalneVik.ajd.alo.ec()

                _Txt1971 = TalneVik.ajd.alo.VP()

                _Txt1948 = TalneVik.ajd.alo.Vp()

                _Txt1976 = TalneVik.ajd.alo.VQ()

                _Txt1951 = TalneVik.ajd.alo.Vq()

                _Txt1963 = TalneVik.ajd.alo.VR()

        End Select

        ' Runs after the Select so it reads the texts just set; placed before it, it would show
        ' the previous call's texts, or Nothing on the first call. Modes 0 to 3 update the text.
        ' Modes 4 and 5 leave Label170b and the secondary label as they were.
        If DisplayBuhlSegments = 0 Then
            Label170b.Text = _C00
            ' DGS_Idx + 1 adds an Integer literal to a Byte, so the sum is Integer and index 255
            ' gives 256 without overflowing. For example, diver number 0 writes to data(1).
            ' My.Forms.FrmMain refers to the form's default instance, which is created on first
            ' access.
            My.Forms.FrmMain.UC_SecPl.data(DGS_Idx + 1).Label170.Text = _C00
        ElseIf DisplayBuhlSegments = 1 Then
            Label170b.Text = _C01
            My.Forms.FrmMain.UC_SecPl.data(DGS_Idx + 1).Label170.Text = _C01
        ElseIf DisplayBuhlSegments = 2 Then
            ' Modes 2 and 3 are not in _C order: mode 2 shows _C03 and mode 3 shows _C02.
            Label170b.Text = _C03
            My.Forms.FrmMain.UC_SecPl.data(DGS_Idx + 1).Label170.Text = _C03
        ElseIf DisplayBuhlSegments = 3 Then
            Label170b.Text = _C02
            My.Forms.FrmMain.UC_SecPl.data(DGS_Idx + 1).Label170.Text = _C02
        End If

        ' Label208 is chosen separately from Label170b. Modes 3 and 4 give _C05, mode 5 gives
        ' _C10, and modes 0 to 2 fall to _C04. For example, mode 3 shows _C02 in Label170b and
        ' _C05 in Label208.
        If DisplayBuhlSegments = 3 Or DisplayBuhlSegments = 4 Then
            Label208.Text = _C05
        ElseIf DisplayBuhlSegments = 5 Then
            Label208.Text = _C10
        Else
            ' Also taken for any mode value outside 3 to 5, including the default 0.
            Label208.Text = _C04
        End If

    End Sub

    ''' <summary>
    ''' Pairs a time with a text. Fields declared with Dim in a Structure are Public, so callers can
    ''' read and write both directly.
    ''' </summary>
    Public Structure Bailout
        Dim TimeStamp As Date
        Dim Text As String
        ''' <summary>
        ''' Takes Object arguments and converts them on construction. CDate and CStr throw
        ''' InvalidCastException when the value cannot be converted, so a bad argument fails here
        ''' and not later. CDate parses strings with the current culture.
        ''' </summary>
        Public Sub New(ByVal _timestamp As Object, ByVal _text As Object)
            TimeStamp = CDate(_timestamp)
            Text = CStr(_text)
        End Sub
    End Structure


    ''' <summary>
    ''' Holds named, titled text with a depth and a side flag, all converted from Object in the
    ''' constructor.
    ''' </summary>
    Private Structure DBend
        ''' <summary>
        ''' One Dim with a single As String types all three names as String.
        ''' </summary>
        Dim Name, Title, Text As String
        Dim Depth As Double
        Dim LeftRight As Boolean
        ''' <summary>
        ''' CDbl and CBool follow the usual conversion rules: strings are parsed by culture for the
        ''' Double, and any nonzero number becomes True. A value that cannot be converted throws
        ''' InvalidCastException.
        ''' </summary>
        Public Sub New(ByVal _name As Object, ByVal _title As Object, ByVal _text As Object, ByVal _depth As Object, ByVal _leftright As Object)
            Name = CStr(_name)
            Title = CStr(_title)
            Text = CStr(_text)
            Depth = CDbl(_depth)
            LeftRight = CBool(_leftright)
        End Sub
    End Structure

    ''' <summary>
    ''' The enum is backed by Integer, so Language compares DisplayBuhlSegments with plain integer
    ''' literals 0 to 5.
    ''' </summary>
    Private Enum BuhlDisplayMode As Integer
        Mode0 = 0
        Mode1 = 1
        Mode2 = 2
        Mode3 = 3
        Mode4 = 4
        Mode5 = 5
    End Enum

    ''' <summary>
    ''' Groups a two-dimensional Double array, a Boolean array and two Integer indexes. The arrays
    ''' are Nothing until allocated. Copying the structure copies only the array references, so
    ''' copies share the same array contents.
    ''' </summary>
    Private Structure Body
        Dim Values(,) As Double
        Dim Flags() As Boolean
        Dim Index1, Index2 As Integer
    End Structure

    ''' <summary>
    ''' Filled by each Language branch. DisplayBuhlSegments then decides which of them are shown:
    ''' _C00 to _C03 for Label170b, and _C04, _C05 or _C10 for Label208.
    ''' </summary>
    Private _C00 As String,
            _C01 As String,
            _C02 As String,
            _C03 As String,
            _C04 As String,
            _C05 As String,
            _C10 As String

    ''' <summary>
    ''' Set in every Language branch from a per-branch call.
    ''' </summary>
    Private freeDivingSymbol As String

    ''' <summary>
    ''' Twenty-seven texts set in every Language branch. They stay Nothing until Language has run
    ''' once.
    ''' </summary>
    Private _Txt799 As String,
            _Txt731 As String,
            _Txt806 As String,
            _Txt926 As String,
            _Txt160 As String,
            _Txt741 As String,
            _Txt923 As String,
            _Txt1977 As String,
            _Txt1952 As String,
            _Txt1964 As String,
            _Txt1946 As String,
            _Txt1970 As String,
            _Txt1942 As String,
            _Txt1961 As String,
            _Txt1949 As String,
            _Txt1975 As String,
            _Txt1959 As String,
            _Txt1968 As String,
            _Txt1956 As String,
            _Txt1973 As String,
            _Txt1953 As String,
            _Txt1967 As String,
            _Txt1971 As String,
            _Txt1948 As String,
            _Txt1976 As String,
            _Txt1951 As String,
            _Txt1963 As String

End Class
