' Rounds numeric columns to three decimal places in the rows shown by five binding sources,
' writing each result back into the same data row. Separate loops handle TbParetiBindingSource,
' TbPorteFinestreBindingSource, TbPontiTermiciBindingSource, TcParetiMaterialiBindingSource and
' TcPorteMaterialiBindingSource in that order. Each loop is bounded by the row count of the
' matching dataset table. Nothing is returned, so the effect shows only through the changed rows
' and any controls bound to them.
Partial Public Class frmViewArchiveComponenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every value is converted with CDbl and rounded by Math.Round to three digits, which uses
    ''' round-half-to-even by default. For example, 1.23456 becomes 1.235 and 0.0004 becomes 0. A
    ''' DBNull or non-numeric cell makes CDbl throw, which stops the method and leaves the rows
    ''' already processed rounded.
    ''' </summary>
    Public Sub truncateDataArchive()


        Dim i As Integer

        ' The bound comes from the table, but rows are reached through the binding source's List,
        ' so both must hold the same rows in the same number. With an empty table the range 0 To
        ' -1 runs no iterations.
        For i = 0 To BdsPareti.tbPareti.Count - 1
            ' List(i) is typed as Object, so Row is resolved late-bound at run time. Each list
            ' item must expose a Row that has these column names.
            TbParetiBindingSource.List(i).Row("TRASMITTANZA") = Math.Round(CDbl(TbParetiBindingSource.List(i).Row("TRASMITTANZA")), 3)
            TbParetiBindingSource.List(i).Row("RESISTENZA") = Math.Round(CDbl(TbParetiBindingSource.List(i).Row("RESISTENZA")), 3)
        Next

        ' Nine columns of each tbPorteFinestre row are rounded, each read and written on its own,
        ' so their order does not affect the results.
        For i = 0 To BdsPorteFinestre.tbPorteFinestre.Count - 1
            TbPorteFinestreBindingSource.List(i).Row("LARG_LEGNO") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("LARG_LEGNO")), 3)
            TbPorteFinestreBindingSource.List(i).Row("SPESSORE") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("SPESSORE")), 3)
            TbPorteFinestreBindingSource.List(i).Row("TRASM_TELAIO") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("TRASM_TELAIO")), 3)
            TbPorteFinestreBindingSource.List(i).Row("TRASM_VETRO") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("TRASM_VETRO")), 3)
            TbPorteFinestreBindingSource.List(i).Row("TRASM_PONTE") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("TRASM_PONTE")), 3)
            TbPorteFinestreBindingSource.List(i).Row("FATT_SOLARE_G") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("FATT_SOLARE_G")), 3)
            TbPorteFinestreBindingSource.List(i).Row("PERM_ARIA") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("PERM_ARIA")), 3)
            TbPorteFinestreBindingSource.List(i).Row("TRASMITTANZA") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("TRASMITTANZA")), 3)
            TbPorteFinestreBindingSource.List(i).Row("RESISTENZA") = Math.Round(CDbl(TbPorteFinestreBindingSource.List(i).Row("RESISTENZA")), 3)
        Next

        ' Only TRASMITTANZA is rounded in tbPontiTermici rows.
        For i = 0 To BdsPontiTermici.tbPontiTermici.Count - 1
            TbPontiTermiciBindingSource.List(i).Row("TRASMITTANZA") = Math.Round(CDbl(TbPontiTermiciBindingSource.List(i).Row("TRASMITTANZA")), 3)
        Next

        ' tcParetiMateriali and tcPorteMateriali both come from BdsMateriali and get the same nine
        ' columns rounded.
        For i = 0 To BdsMateriali.tcParetiMateriali.Count - 1
            TcParetiMaterialiBindingSource.List(i).Row("LAMBDA") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("LAMBDA")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("TRASMITTANZA") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("TRASMITTANZA")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("RESISTENZA") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("RESISTENZA")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("SPESSORE") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("SPESSORE")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("DENSITA") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("DENSITA")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("CALORE_SPECIFICO") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("CALORE_SPECIFICO")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("PERMEABILITA") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("PERMEABILITA")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("RESISTENZA_NC") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("RESISTENZA_NC")), 3)
            TcParetiMaterialiBindingSource.List(i).Row("SPESSORE_NC") = Math.Round(CDbl(TcParetiMaterialiBindingSource.List(i).Row("SPESSORE_NC")), 3)
        Next
        ' This loop repeats the previous one column for column, so changing which material columns
        ' are rounded means editing both loops.
        For i = 0 To BdsMateriali.tcPorteMateriali.Count - 1
            TcPorteMaterialiBindingSource.List(i).Row("LAMBDA") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("LAMBDA")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("TRASMITTANZA") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("TRASMITTANZA")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("RESISTENZA") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("RESISTENZA")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("SPESSORE") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("SPESSORE")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("DENSITA") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("DENSITA")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("CALORE_SPECIFICO") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("CALORE_SPECIFICO")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("PERMEABILITA") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("PERMEABILITA")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("RESISTENZA_NC") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("RESISTENZA_NC")), 3)
            TcPorteMaterialiBindingSource.List(i).Row("SPESSORE_NC") = Math.Round(CDbl(TcPorteMaterialiBindingSource.List(i).Row("SPESSORE_NC")), 3)
        Next
    End Sub
End Class
