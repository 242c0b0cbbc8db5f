' Each test uses the records as a calling billing module does: declare, fill, copy, pass and
' move values between records, so that a change to a record's definition that breaks its
' callers fails here.
Public Class RecordTests

    <Fact>
    Public Sub CheckRecTakesToyakilsuAndClearsWithNew()
        ' Toyakilsu holds text and Savetoyakilsu a whole number, so each assignment converts the
        ' text and rounds halves to the even neighbour: 7.5 and 8.5 both become 8.
        Dim it As clsVarGaesan.ItRec
        Dim chk As clsVarGaesan.CheckRec
        it.Toyakilsu = "7.5"
        chk.Savetoyakilsu = it.Toyakilsu
        Assert.Equal(8, chk.Savetoyakilsu)
        it.Toyakilsu = "8.5"
        chk.Savetoyakilsu = it.Toyakilsu
        Assert.Equal(8, chk.Savetoyakilsu)
        ' Text that is not a number cannot be converted and raises InvalidCastException instead of
        ' storing a value.
        it.Toyakilsu = "abc"
        Assert.Throws(Of InvalidCastException)(Sub() chk.Savetoyakilsu = it.Toyakilsu)

        chk.Teday = 3
        chk.Su1ilto = 0.5
        chk.CherChk = True
        chk.Jychk = "Y"
        chk.tKumak20 = 1200
        chk.tDay20 = 2
        ' Assigning New resets every field set above to its default, so the whole record then
        ' equals Nothing.
        chk = New clsVarGaesan.CheckRec
        Assert.Equal(Of clsVarGaesan.CheckRec)(Nothing, chk)
    End Sub

    <Fact>
    Public Sub JinInsuHKumGridIsStoredAndSharedByCopies()
        Dim jin As New clsVarGaesan.JinInsu
        ' The grid field starts as Nothing, so ReDim must size it (rows 0 to 2, columns 0 to 3)
        ' before any cell is written.
        ReDim jin.HKum(2, 3)
        jin.HKum(1, 2).Kumak1 = 1500
        Assert.Equal(1500.0, jin.HKum(1, 2).Kumak1)
        ' The assignment copies only the reference to the HKum array, so a cell written through
        ' the copy is read back through jin.
        Dim copy As clsVarGaesan.JinInsu = jin
        copy.HKum(1, 2).Kumak2 = 700
        Assert.Equal(700.0, jin.HKum(1, 2).Kumak2)

        Dim jr As clsVarGaesan.JrRec
        jr.Toyak = 200
        jin.Toyak = jr.Toyak
        Assert.Equal(CByte(200), jin.Toyak)
        ' Toyak on JinInsu holds a Byte, so 200 fits but 300 is beyond 255 and the narrowing
        ' throws.
        jr.Toyak = 300
        Assert.Throws(Of OverflowException)(Sub() jin.Toyak = jr.Toyak)
    End Sub

    Private Shared Sub AddJinKumakByRef(ByRef kum As clsVarGaesan.KumakRec, amount As Double)
        kum.JinKumak += amount
    End Sub

    Private Shared Sub AddJinKumakByVal(ByVal kum As clsVarGaesan.KumakRec, amount As Double)
        kum.JinKumak += amount
    End Sub

    <Fact>
    Public Sub KumakRecKeepsAmountsAddedByRefOnly()
        ' A new KumakRec starts at zero, so after adding 1000 JinKumak is exactly 1000.
        Dim kum As clsVarGaesan.KumakRec
        AddJinKumakByRef(kum, 1000)
        Assert.Equal(1000.0, kum.JinKumak)
        ' ByVal gives the method a copy of the record, so the added 500 is lost.
        AddJinKumakByVal(kum, 500)
        Assert.Equal(1000.0, kum.JinKumak)
    End Sub

    <Fact>
    Public Sub KibonCopySharesRateArrays()
        Dim kb As New clsVarGaesan.Kibon
        ReDim kb.KiYs(3)
        ReDim kb.YsKi(3)
        ' Both rate arrays are shared by reference after the copy.
        Dim copy As clsVarGaesan.Kibon = kb
        copy.KiYs(2) = 0.8
        copy.YsKi(2) = 2
        Assert.Equal(0.8, kb.KiYs(2))
        Assert.Equal(2.0, kb.YsKi(2))
    End Sub

    <Fact>
    Public Sub JyRecTakesDrugFieldsFromWYsRec()
        Dim ys As clsVarGaesan.wYsRec
        ys.Gu = "1"
        ys.Ilto = 1.5
        ys.Haesu = 3
        ys.Chongto = 7
        ys.Danga = 123.4
        ys.Tejang = 99.9
        ys.AddPct = 20
        ys.MinusPct = 5
        Dim jy As clsVarGaesan.JyRec
        jy.Gu = ys.Gu
        jy.Ilto = ys.Ilto
        jy.Haesu = ys.Haesu
        jy.Chongto = ys.Chongto
        jy.Danga = ys.Danga
        jy.Tejang = ys.Tejang
        jy.AddPct = ys.AddPct
        jy.MinusPct = ys.MinusPct
        Assert.Equal(("1", 1.5, 3, 7, 123.4, 99.9, 20, 5),
                     (jy.Gu, jy.Ilto, jy.Haesu, jy.Chongto, jy.Danga, jy.Tejang, jy.AddPct, jy.MinusPct))
    End Sub

    <Fact>
    Public Sub WwRecCopyOwnsJyButSharesSanjung()
        Dim wVal As New clsVarGaesan.WwRec
        wVal.Jy.ysCode = "A1"
        ReDim wVal.Sanjung(2)
        ' Jy is copied by value, but Sanjung's array is shared, so only Sanjung changes show in
        ' wVal.
        Dim copy As clsVarGaesan.WwRec = wVal
        copy.Jy.ysCode = "B2"
        copy.Sanjung(1) = "Y"
        Assert.Equal("A1", wVal.Jy.ysCode)
        Assert.Equal("Y", wVal.Sanjung(1))
    End Sub

    <Fact>
    Public Sub RowRecordsConvertDupAndGyobu()
        Dim js As clsVarGaesan.JsRec
        Dim jc As clsVarGaesan.JcRec
        js.Dup = 42
        jc.Dup = js.Dup
        Assert.Equal(42, jc.Dup)
        ' This value is above 2,147,483,647, too large for JcRec.Dup.
        js.Dup = 3000000000L
        Assert.Throws(Of OverflowException)(Sub() jc.Dup = js.Dup)

        Dim jr As clsVarGaesan.JrRec
        ' Leading zeros are dropped when the text becomes the number 1234.
        jr.Gyobu = "001234"
        Assert.Equal(1234L, jr.Gyobu)
    End Sub

End Class
