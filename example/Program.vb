' A calling module: fills a drug entry, moves it into a prescription line, adds an amount and
' sets one cell of a visit's amount grid. It only moves and adds values, with no billing rule.
Module Program

    Sub AddYakKumak(ByRef kum As clsVarGaesan.KumakRec, amount As Double)
        kum.YakKumak += amount
    End Sub

    Sub Main()
        Dim ys As clsVarGaesan.wYsRec
        ys.Code = "A0001"
        ys.Gu = "1"
        ys.Ilto = 1.5
        ys.Haesu = 3
        ys.Chongto = 7
        ys.Danga = 120

        Dim wVal As clsVarGaesan.WwRec
        wVal.Jy.ysCode = ys.Code
        wVal.Jy.Gu = ys.Gu
        wVal.Jy.Ilto = ys.Ilto
        wVal.Jy.Haesu = ys.Haesu
        wVal.Jy.Chongto = ys.Chongto
        wVal.Jy.Danga = ys.Danga

        Dim kum As clsVarGaesan.KumakRec
        AddYakKumak(kum, wVal.Jy.Danga)

        Dim jin As New clsVarGaesan.JinInsu
        ReDim jin.HKum(1, 1)
        jin.HKum(0, 1).Kumak1 = kum.YakKumak

        Console.WriteLine("JyRec: {0} Gu={1} Ilto={2} Haesu={3} Chongto={4} Danga={5}",
                          wVal.Jy.ysCode, wVal.Jy.Gu, wVal.Jy.Ilto, wVal.Jy.Haesu, wVal.Jy.Chongto, wVal.Jy.Danga)
        Console.WriteLine("KumakRec.YakKumak = {0}", kum.YakKumak)
        Console.WriteLine("JinInsu.HKum(0, 1).Kumak1 = {0}", jin.HKum(0, 1).Kumak1)
    End Sub

End Module
