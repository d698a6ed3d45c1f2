Imports System.Data.OleDb

Partial Public Class Frm_ShareHolding
    Inherits Form

    ''' <summary>
    ''' Loads every field of the shareholding form from stored values whenever the text of
    ''' BackDolTxt changes. Each field's lookup key is built from the Tag of a row label, usually
    ''' followed directly by the Tag of a column label. The key and the target text box are then
    ''' passed to guk. Row labels are shared across column groups and column labels are shared
    ''' across rows, so one Tag feeds many keys. Control runs straight down one long list of guk
    ''' calls with no branching, so the first label whose Tag is Nothing stops the sub there.
    ''' </summary>
    Private Sub gup() Handles BackDolTxt.TextChanged
        ' The From and To boxes use a single label's Tag as the whole key, with no column part.
        ' Every label read in this sub must have a non-Nothing Tag, because calling ToString on
        ' Nothing throws NullReferenceException and leaves every later field unfilled.
        Me.guk(Me.GupFromTxt.Tag.ToString, Me.FromTxt)
        Me.guk(Me.GupToTxt.Tag.ToString, Me.ToTxt)

        ' This is the first column group, keyed on GupTotalListedHkTxt. The row Tag comes first
        ' and the column Tag follows with no separator. For example, a row Tag "A" and a column
        ' Tag "B" give the key "AB". Tags must be chosen so that no two row/column pairs join into
        ' the same text, because "A"+"BC" and "AB"+"C" would both give "ABC".
        Me.guk(Me.GupTitle4.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.TitleTxt)
        Me.guk(Me.GupTitleNoOfHoldingsDollTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.NoOfHoldingsDollTxt)

        ' The boxes named 1a, 1b, 1c and 1d each receive the GupTitle1 row in one of the four
        ' column groups, in the same order as the groups appear below.
        Me.guk(Me.GupTitle1.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.Title1aTxt)

        Me.guk(Me.GupTitleDivTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.DivTxt)
        Me.guk(Me.GupTitleDolTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.DolTxt)
        ' BackDolTxt is both the control whose TextChanged event runs this sub and a target of guk
        ' here. Any change guk makes to its text raises TextChanged again and restarts the whole
        ' list from the top.
        Me.guk(Me.GupTitleBackDolTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.BackDolTxt)
        Me.guk(Me.GupTitlePercTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.PercTxt)
        Me.guk(Me.GupTitleMarkedDolTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.MarkedDolTxt)
        Me.guk(Me.GupTitleBackDolMarTxt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.BackDolMarTxt)

        ' The two closing-date rows are each combined with the current column group, so every
        ' group gets its own date1 and date2 boxes.
        Me.guk(Me.GupTitleTotalClsDate1Txt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.TotalClsDate1Txt)

        Me.guk(Me.GupTitleTotalClsDate2Txt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.TotalClsDate2Txt)

        Me.guk(Me.GupTitleSharesListedHC1Txt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.SharesListedHC1Txt)

        ' AbsDolDateCount1 uses a row-plus-column key, the same as its neighbours. Its box name
        ' ends in 1 for this column, 1u for the shares column and 1v or 1w for the other two.
        Me.guk(Me.GupTitleAbsDolDateCount1Txt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.AbsDolDateCount1Txt)

        ' This key is the AbsDolDateCount2 row Tag alone and fills a header box. The next line
        ' adds the column Tag to the same row Tag. With row "X" and column "Y", the keys are "X"
        ' and "XY", so they stay distinct unless some other label's Tag is exactly "XY".
        Me.guk(Me.GupTitleAbsDolDateCount2Txt.Tag.ToString, Me.AbsDolDateHeaderTxt)
        Me.guk(Me.GupTitleAbsDolDateCount2Txt.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.AbsDolDateCount2Txt)
        ' The GupTitle2a row feeds the boxes named AbsDolDateCount3. Each column group ends with
        ' one of these: 3, 3u, 3v and 3w.
        Me.guk(Me.GupTitle2a.Tag.ToString & Me.GupTotalListedHkTxt.Tag.ToString, Me.AbsDolDateCount3Txt)

        ' This is the second column group, keyed on GupTotalSharesHkTxt. It reuses the row labels
        ' of the first group, so editing one row label's Tag changes that row's key in every group
        ' at once. Target boxes carry a u in their names.
        Me.guk(Me.GupTitle4.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.TitleuTxt)
        Me.guk(Me.GupTitleNoOfHoldingsDollTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.NoOfHoldingsDouTxt)
        Me.guk(Me.GupTitle1.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.Title1bTxt)

        Me.guk(Me.GupTitleDivTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.DivuTxt)
        Me.guk(Me.GupTitleDolTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.DouTxt)
        Me.guk(Me.GupTitleBackDolTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.BackDoulTxt)
        Me.guk(Me.GupTitlePercTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.PeruTxt)
        Me.guk(Me.GupTitleMarkedDolTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.MarkedDouTxt)
        Me.guk(Me.GupTitleBackDolMarTxt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.BackDoulMarTxt)

        ' These closing-date and count rows mirror the first group exactly, with only the column
        ' Tag swapped.
        Me.guk(Me.GupTitleTotalClsDate1Txt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.TotalClsDate1uTxt)

        Me.guk(Me.GupTitleTotalClsDate2Txt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.TotalClsDate2uTxt)

        Me.guk(Me.GupTitleSharesListedHC1Txt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.SharesListedHC1uTxt)

        Me.guk(Me.GupTitleAbsDolDateCount1Txt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.AbsDolDateCount1uTxt)

        Me.guk(Me.GupTitleAbsDolDateCount2Txt.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.AbsDolDateCount2uTxt)
        Me.guk(Me.GupTitle2a.Tag.ToString & Me.GupTotalSharesHkTxt.Tag.ToString, Me.AbsDolDateCount3uTxt)

        ' This is the third column group, keyed on GupTotalSharesOther1Txt, with v in the box
        ' names. Calls are listed in a different order from the first two groups. Each key is
        ' built on its own, so the order matters only when two calls target the same box.
        Me.guk(Me.GupTitleNoOfHoldingsDollTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.NoOfHoldingsDovTxt)
        Me.guk(Me.GupTitle4.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.TitlevTxt)
        Me.guk(Me.GupTitle1.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.Title1cTxt)
        Me.guk(Me.GupTitleDivTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.DivvTxt)
        Me.guk(Me.GupTitleDolTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.DovTxt)
        Me.guk(Me.GupTitleBackDolTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.BackDovlTxt)
        Me.guk(Me.GupTitlePercTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.PervTxt)
        Me.guk(Me.GupTitleMarkedDolTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.MarkedDovTxt)
        Me.guk(Me.GupTitleBackDolMarTxt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.BackDovlMarTxt)
        ' The GupTitleTotalClsDate3Txt row is combined only with this column label. No other group
        ' builds a key from it.
        Me.guk(Me.GupTitleTotalClsDate3Txt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.TotalClsDate3vTxt)

        Me.guk(Me.GupTitleTotalClsDate1Txt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.TotalClsDate1vTxt)

        Me.guk(Me.GupTitleTotalClsDate2Txt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.TotalClsDate2vTxt)

        Me.guk(Me.GupTitleSharesListedHC1Txt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.SharesListedHC1vTxt)

        Me.guk(Me.GupTitleAbsDolDateCount1Txt.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.AbsDolDateCount1vTxt)
        ' This group has no call built from the AbsDolDateCount2 row, so it has no 2v box.
        Me.guk(Me.GupTitle2a.Tag.ToString & Me.GupTotalSharesOther1Txt.Tag.ToString, Me.AbsDolDateCount3vTxt)

        ' This is the fourth column group, keyed on GupTotalSharesOther2Txt, with w in the box
        ' names.
        Me.guk(Me.GupTitleNoOfHoldingsDollTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.NoOfHoldingsDowTxt)
        Me.guk(Me.GupTitle4.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.TitlewTxt)
        Me.guk(Me.GupTitle1.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.Title1dTxt)
        Me.guk(Me.GupTitleDivTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.DivwTxt)
        Me.guk(Me.GupTitleDolTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.DowTxt)
        Me.guk(Me.GupTitleBackDolTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.BackDowlTxt)
        Me.guk(Me.GupTitlePercTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.PerwTxt)
        Me.guk(Me.GupTitleMarkedDolTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.MarkedDowTxt)
        Me.guk(Me.GupTitleTotalClsDate1Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.TotalClsDate1wTxt)
        Me.guk(Me.GupTitleBackDolMarTxt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.BackDowlMarTxt)
        Me.guk(Me.GupTitleTotalClsDate2Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.TotalClsDate2wTxt)
        ' This key, AbsDolDateCount1 row plus the Other2 column, is built again a few calls below
        ' for AbsDolDateCount4wTxt, so both boxes are looked up with the same key text.
        Me.guk(Me.GupTitleAbsDolDateCount1Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.AbsDolDateCount1wTxt)
        Me.guk(Me.GupTitleSharesListedHC1Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.SharesListedHC1wTxt)
        Me.guk(Me.GupTitleAbsDolDateCount1Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.AbsDolDateCount4wTxt)
        Me.guk(Me.GupTitleAbsDolDateCount2Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.AbsDolDateCount2wTxt)
        ' A row label from the B table, GupTitleB01Txt, is paired here with the Other2 column of
        ' the first table to fill TitleB01wTxt.
        Me.guk(Me.GupTitleB01Txt.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.TitleB01wTxt)
        Me.guk(Me.GupTitle2a.Tag.ToString & Me.GupTotalSharesOther2Txt.Tag.ToString, Me.AbsDolDateCount3wTxt)

        ' Each of the three header boxes is keyed on its own label's Tag alone.
        Me.guk(Me.GupHeader1Txt.Tag.ToString, Me.Header1Txt)
        Me.guk(Me.GupHeader2Txt.Tag.ToString, Me.Header2Txt)
        Me.guk(Me.GupHeader3Txt.Tag.ToString, Me.Header3Txt)

        ' This is the B table: row labels B01 to B15 crossed with column label B1, one box per
        ' row. For example, ShareB1Row07Txt gets the key GupTitleB07Txt's Tag followed by
        ' GupTotalSharesB1Txt's Tag. Box names give the column as B1 and the row as Row07.
        Me.guk(Me.GupTitleB01Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row01Txt)
        Me.guk(Me.GupTitleB02Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row02Txt)
        Me.guk(Me.GupTitleB03Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row03Txt)
        Me.guk(Me.GupTitleB04Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row04Txt)
        Me.guk(Me.GupTitleB05Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row05Txt)
        Me.guk(Me.GupTitleB06Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row06Txt)
        Me.guk(Me.GupTitleB07Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row07Txt)
        Me.guk(Me.GupTitleB08Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row08Txt)
        Me.guk(Me.GupTitleB09Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row09Txt)
        Me.guk(Me.GupTitleB10Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row10Txt)
        Me.guk(Me.GupTitleB11Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row11Txt)
        Me.guk(Me.GupTitleB12Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row12Txt)
        Me.guk(Me.GupTitleB13Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row13Txt)
        ' ShareBHeaderTxt is keyed on the B14 row Tag alone, which sets it apart from
        ' ShareB1Row14Txt on the next line, whose key adds the B1 column Tag.
        Me.guk(Me.GupTitleB14Txt.Tag.ToString, Me.ShareBHeaderTxt)
        Me.guk(Me.GupTitleB14Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row14Txt)
        Me.guk(Me.GupTitleB15Txt.Tag.ToString & Me.GupTotalSharesB1Txt.Tag.ToString, Me.ShareB1Row15Txt)

        ' The B2 column repeats the B1 pattern for rows B01 to B15. Only the column Tag in each
        ' key changes.
        Me.guk(Me.GupTitleB01Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row01Txt)
        Me.guk(Me.GupTitleB02Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row02Txt)
        Me.guk(Me.GupTitleB03Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row03Txt)
        Me.guk(Me.GupTitleB04Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row04Txt)
        Me.guk(Me.GupTitleB05Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row05Txt)
        Me.guk(Me.GupTitleB06Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row06Txt)
        Me.guk(Me.GupTitleB07Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row07Txt)
        Me.guk(Me.GupTitleB08Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row08Txt)
        Me.guk(Me.GupTitleB09Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row09Txt)
        Me.guk(Me.GupTitleB10Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row10Txt)
        Me.guk(Me.GupTitleB11Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row11Txt)
        Me.guk(Me.GupTitleB12Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row12Txt)
        Me.guk(Me.GupTitleB13Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row13Txt)
        Me.guk(Me.GupTitleB14Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row14Txt)
        Me.guk(Me.GupTitleB15Txt.Tag.ToString & Me.GupTotalSharesB2Txt.Tag.ToString, Me.ShareB2Row15Txt)

        ' In the B3 column the rows are listed slightly out of numeric order. Keys do not depend
        ' on call order, so the boxes get the same keys either way.
        Me.guk(Me.GupTitleB02Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row02Txt)
        Me.guk(Me.GupTitleB01Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row01Txt)
        Me.guk(Me.GupTitleB04Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row04Txt)
        Me.guk(Me.GupTitleB03Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row03Txt)
        Me.guk(Me.GupTitleB05Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row05Txt)
        Me.guk(Me.GupTitleB06Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row06Txt)
        Me.guk(Me.GupTitleB07Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row07Txt)
        Me.guk(Me.GupTitleB08Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row08Txt)
        Me.guk(Me.GupTitleB09Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row09Txt)
        ' The B16 row label is used only with the B3 and B4 columns. Its box number follows the
        ' label, as in ShareB3Row16Txt.
        Me.guk(Me.GupTitleB16Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row16Txt)
        Me.guk(Me.GupTitleB11Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row11Txt)
        Me.guk(Me.GupTitleB12Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row12Txt)
        Me.guk(Me.GupTitleB13Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row13Txt)
        Me.guk(Me.GupTitleB14Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row14Txt)
        Me.guk(Me.GupTitleB15Txt.Tag.ToString & Me.GupTotalSharesB3Txt.Tag.ToString, Me.ShareB3Row15Txt)

        Me.guk(Me.GupTitleB02Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row02Txt)
        ' In the B4 column the row boxes follow the label numbers, ShareB4RowNN for GupTitleBNN,
        ' in the same row order as B3.
        Me.guk(Me.GupTitleB04Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row04Txt)
        Me.guk(Me.GupTitleB03Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row03Txt)
        Me.guk(Me.GupTitleB05Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row05Txt)
        Me.guk(Me.GupTitleB06Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row06Txt)
        Me.guk(Me.GupTitleB07Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row07Txt)
        Me.guk(Me.GupTitleB08Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row08Txt)
        Me.guk(Me.GupTitleB09Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row09Txt)
        ' This is the B16 row again, paired this time with the B4 column.
        Me.guk(Me.GupTitleB16Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row16Txt)
        Me.guk(Me.GupTitleB11Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row11Txt)
        Me.guk(Me.GupTitleB12Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row12Txt)
        Me.guk(Me.GupTitleB13Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row13Txt)
        Me.guk(Me.GupTitleB14Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row14Txt)
        Me.guk(Me.GupTitleB15Txt.Tag.ToString & Me.GupTotalSharesB4Txt.Tag.ToString, Me.ShareB4Row15Txt)

        ' This is the C table, three rows by three columns. The outer step is the column label and
        ' the inner step is the row label. In ShareCnRowm, n is the column label and m is the row
        ' label. For example, ShareC2Row3Txt gets GupTitleC3Txt's Tag followed by
        ' GupTotalSharesC2Txt's Tag.
        Me.guk(Me.GupTitleC1Txt.Tag.ToString & Me.GupTotalSharesC1Txt.Tag.ToString, Me.ShareC1Row1Txt)
        Me.guk(Me.GupTitleC2Txt.Tag.ToString & Me.GupTotalSharesC1Txt.Tag.ToString, Me.ShareC1Row2Txt)
        Me.guk(Me.GupTitleC3Txt.Tag.ToString & Me.GupTotalSharesC1Txt.Tag.ToString, Me.ShareC1Row3Txt)
        ' Second C column: the same three row Tags are now followed by GupTotalSharesC2Txt's Tag.
        Me.guk(Me.GupTitleC1Txt.Tag.ToString & Me.GupTotalSharesC2Txt.Tag.ToString, Me.ShareC2Row1Txt)
        Me.guk(Me.GupTitleC2Txt.Tag.ToString & Me.GupTotalSharesC2Txt.Tag.ToString, Me.ShareC2Row2Txt)
        Me.guk(Me.GupTitleC3Txt.Tag.ToString & Me.GupTotalSharesC2Txt.Tag.ToString, Me.ShareC2Row3Txt)
        ' Third C column: the same three row Tags are followed by GupTotalSharesC3Txt's Tag.
        Me.guk(Me.GupTitleC1Txt.Tag.ToString & Me.GupTotalSharesC3Txt.Tag.ToString, Me.ShareC3Row1Txt)
        Me.guk(Me.GupTitleC2Txt.Tag.ToString & Me.GupTotalSharesC3Txt.Tag.ToString, Me.ShareC3Row2Txt)
        Me.guk(Me.GupTitleC3Txt.Tag.ToString & Me.GupTotalSharesC3Txt.Tag.ToString, Me.ShareC3Row3Txt)

        ' This is the D table, six row labels by eleven column labels (GupColumnD01 to D11). Here
        ' the nesting is the reverse of the C table: the row label stays fixed while the columns
        ' run. In ShareDnCmm, n is the row and mm is the column. For example, ShareD1C05Txt gets
        ' GupTitleD1Txt's Tag followed by GupColumnD05Txt's Tag.
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD1C01Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD1C02Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD1C03Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD1C04Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD1C05Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD1C06Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD1C07Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD1C08Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD1C09Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD1C10Txt)
        Me.guk(Me.GupTitleD1Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD1C11Txt)

        ' D row 2 uses the same eleven column Tags, now after GupTitleD2Txt's Tag.
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD2C01Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD2C02Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD2C03Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD2C04Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD2C05Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD2C06Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD2C07Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD2C08Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD2C09Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD2C10Txt)
        Me.guk(Me.GupTitleD2Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD2C11Txt)

        ' D row 3 follows the same pattern with GupTitleD3Txt as the row part.
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD3C01Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD3C02Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD3C03Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD3C04Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD3C05Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD3C06Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD3C07Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD3C08Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD3C09Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD3C10Txt)
        Me.guk(Me.GupTitleD3Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD3C11Txt)

        ' D row 4 follows the same pattern with GupTitleD4Txt as the row part.
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD4C01Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD4C02Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD4C03Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD4C04Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD4C05Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD4C06Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD4C07Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD4C08Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD4C09Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD4C10Txt)
        Me.guk(Me.GupTitleD4Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD4C11Txt)

        ' D row 5 follows the same pattern with GupTitleD5Txt as the row part.
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD5C01Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD5C02Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD5C03Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD5C04Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD5C05Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD5C06Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD5C07Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD5C08Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD5C09Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD5C10Txt)
        Me.guk(Me.GupTitleD5Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD5C11Txt)

        ' D row 6 is the last row. The D table holds sixty-six keys in total, all drawn from
        ' seventeen label Tags.
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD01Txt.Tag.ToString, Me.ShareD6C01Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD02Txt.Tag.ToString, Me.ShareD6C02Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD03Txt.Tag.ToString, Me.ShareD6C03Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD04Txt.Tag.ToString, Me.ShareD6C04Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD05Txt.Tag.ToString, Me.ShareD6C05Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD06Txt.Tag.ToString, Me.ShareD6C06Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD07Txt.Tag.ToString, Me.ShareD6C07Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD08Txt.Tag.ToString, Me.ShareD6C08Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD09Txt.Tag.ToString, Me.ShareD6C09Txt)
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD10Txt.Tag.ToString, Me.ShareD6C10Txt)
        ' This is the final lookup. It runs only if every label Tag read above was non-Nothing.
        Me.guk(Me.GupTitleD6Txt.Tag.ToString & Me.GupColumnD11Txt.Tag.ToString, Me.ShareD6C11Txt)

    End Sub

End Class
