Imports Xunit

''' <summary>The rules of the library that need no database.</summary>
Public Class Reglas

    ''' <summary>
    ''' EsParcelacion reads the type from COD: PPAR and M-PPAR count, PPARC does not. EsHistorico
    ''' follows EST: ANULADO is historic, and a missing EST is not.
    ''' </summary>
    <Fact>
    Public Sub EstadoDeLaFiguraSaleDelCodigoYDelEstado()
        Dim aprobada As New T_CEstPla With {.COD = "41.PPAR.123", .EST = "VIGENTE"}
        ' 41.PPAR.123 with VIGENTE counts as definitively approved; the ANULADO figure with a
        ' four-digit number does not.
        Assert.True(aprobada.AprobadoDefinitivamente)
        Assert.True(aprobada.EsParcelacion)
        Assert.False(aprobada.EsHistorico)
        Dim enTramite As New T_CEstPla With {.COD = "41.M-PPAR.1234", .EST = "ANULADO"}
        Assert.False(enTramite.AprobadoDefinitivamente)
        Assert.True(enTramite.EsParcelacion)
        Assert.True(enTramite.EsHistorico)
        Assert.False(New T_CEstPla With {.COD = "41.PPARC.1"}.EsParcelacion)
        Assert.False(New T_CEstPla With {.COD = "41.PGOU.1"}.EsHistorico)
    End Sub

    <Fact>
    Public Sub DocumentacionInicialSegunFiguraHistoriaYAprobacion()
        Dim general As New T_CEstPla With {.COD = "41.PGOU.12", .CMU = "41091"}
        Assert.Equal(T_CEstPla.TipoDocumentacionInicialEnum.DOCUMENTACION_GENERAL, general.TipoDocumentacionInicial)
        ' The link is DocumentacionDisponible.aspx?u= plus CMU and the folder for the type:
        ' PlanGen, PlanOld or PlanGenTram. A PPAR figure gets no documentation and an empty link.
        Assert.Equal("DocumentacionDisponible.aspx?u=41091\PlanGen", general.EnlaceDocumentacionInicial)
        ' Only EST changes, to NO VIGENTE, and the same code moves from general to historic
        ' documentation.
        Dim historica As New T_CEstPla With {.COD = "41.PGOU.12", .CMU = "41091", .EST = "NO VIGENTE"}
        Assert.Equal(T_CEstPla.TipoDocumentacionInicialEnum.DOCUMENTACION_HISTORICA, historica.TipoDocumentacionInicial)
        Assert.Equal("DocumentacionDisponible.aspx?u=41091\PlanOld", historica.EnlaceDocumentacionInicial)
        Dim tramite As New T_CEstPla With {.COD = "41.NSM.1234", .CMU = "41091"}
        Assert.Equal(T_CEstPla.TipoDocumentacionInicialEnum.DOCUMENTACION_EN_TRAMITE, tramite.TipoDocumentacionInicial)
        Assert.Equal("DocumentacionDisponible.aspx?u=41091\PlanGenTram", tramite.EnlaceDocumentacionInicial)
        Dim sin As New T_CEstPla With {.COD = "41.PPAR.12", .CMU = "41091"}
        Assert.Equal(T_CEstPla.TipoDocumentacionInicialEnum.SIN_DOCUMENTACION, sin.TipoDocumentacionInicial)
        Assert.Equal("", sin.EnlaceDocumentacionInicial)
    End Sub

    <Fact>
    Public Sub PermisosPorLosTresPrimerosDigitosDelMunicipio()
        Dim f As New T_CEstPla With {.COD = "41.PGOU.1", .CMU = "41091"}
        ' The first three digits of CMU, 410, are compared with whole items of the comma list. 410
        ' matches, while 41 does not although it is a prefix. An empty list grants all.
        Assert.True(f.TienePermisos("290,410"))
        Assert.False(f.TienePermisos("290,41"))
        Assert.True(f.TienePermisos(""))
        ' A CMU starting 000 is granted though the list lacks 000.
        Assert.True(New T_CEstPla With {.CMU = "00012"}.TienePermisos("290"))
    End Sub

    <Fact>
    Public Sub CarpetaDeDocumentosYCodigoMarcado()
        Dim raiz = Carpetas.NuevaRaiz()
        Dim aprobada As New T_CEstPla With {.COD = "41.PGOU.1", .CMU = "41091"}
        Dim enTramite As New T_CEstPla With {.COD = "41.PGOU.1000", .CMU = "41091"}
        Assert.Equal("PlanDes", aprobada.SubDirectorio)
        ' The only difference from aprobada is the number 1000, which moves the figure to
        ' PlanDesTram and adds " *" to Codigo.
        Assert.Equal("PlanDesTram", enTramite.SubDirectorio)
        ' The folder is root\Planem\Norm_Urb, then the first three digits of CMU, SubDirectorio
        ' and COD.
        Carpetas.Crea(raiz, "Planem\Norm_Urb\410\PlanDes\41.PGOU.1")
        Assert.True(aprobada.ContieneDocumentos)
        Assert.Equal("41.PGOU.1", aprobada.Codigo)
        Assert.False(enTramite.ContieneDocumentos)
        Assert.Equal("41.PGOU.1000 *", enTramite.Codigo)
        ' A two-character CMU gives False rather than a failure.
        Assert.False(New T_CEstPla With {.COD = "41.PGOU.1", .CMU = "41"}.ContieneDocumentos)
        PLANEAMIENTOEntities.RutaInicialDocumentos = ""
        Assert.False(aprobada.ContieneDocumentos)
    End Sub

    <Fact>
    Public Sub FechaDeVisado()
        Assert.Equal("", New T_CEstPla().FechaVisado)
        Dim d = #3/5/2020#
        ' CStr turns the date into text, so it follows the current culture; with no FVI the result
        ' is "".
        Assert.Equal(CStr(d), New T_CEstPla With {.FVI = d}.FechaVisado)
    End Sub

    <Fact>
    Public Sub ComentarioDelBoletin()
        Dim antes = #1/1/2020#, despues = #1/1/2023#
        ' COM is a number plus an optional mark: F for fascicle, S for supplement, E for extra.
        ' Fascicle and extra show up to a date between these two FEC values and are dropped after
        ' it, while supplements stay.
        Assert.Equal("Nº 123 - FASC. 2 x", New T_LEstPla With {.COM = "123F2 x", .FEC = antes}.Comentario)
        Assert.Equal("Nº 123 x", New T_LEstPla With {.COM = "123F2 x", .FEC = despues}.Comentario)
        Assert.Equal("Nº 123 - SUPL. 10", New T_LEstPla With {.COM = "123S10", .FEC = despues}.Comentario)
        Assert.Equal("Nº 123 - EXTRA. 1", New T_LEstPla With {.COM = "123E1", .FEC = antes}.Comentario)
        Assert.Equal("Nº 123", New T_LEstPla With {.COM = "123E1", .FEC = despues}.Comentario)
        ' Without a mark the rest of COM follows the number; text without a leading number passes
        ' through, and a null COM gives Nothing.
        Assert.Equal("Nº 045 a", New T_LEstPla With {.COM = "045 a"}.Comentario)
        Assert.Equal("sin numero", New T_LEstPla With {.COM = "sin numero"}.Comentario)
        Assert.Null(New T_LEstPla().Comentario)
    End Sub

    <Fact>
    Public Sub FicheroDelBoletinConSuPagina()
        Dim raiz = Carpetas.NuevaRaiz()
        Carpetas.Fichero(raiz, "Boletines\BOP\BOP_2020_03_05_N045.pdf")
        Dim fec = #3/5/2020#
        ' The name joins ORG, FEC as year_month_day and the first word of COM as N045. A fourth
        ' word, 12, becomes #page=12.
        Assert.Equal("Boletines\BOP\BOP_2020_03_05_N045.pdf#page=12", New T_LEstPla With {.ORG = "BOP", .FEC = fec, .COM = "045 a b 12"}.NombreFichero)
        Assert.Equal("Boletines\BOP\BOP_2020_03_05_N045.pdf", New T_LEstPla With {.ORG = "BOP", .FEC = fec, .COM = "045 a"}.NombreFichero)
        Assert.Equal("", New T_LEstPla With {.ORG = "BOJA", .FEC = fec, .COM = "045"}.NombreFichero)
        Assert.Equal("", New T_LEstPla With {.ORG = "BOE", .FEC = fec, .COM = "045"}.NombreFichero)
        Assert.Equal("", New T_LEstPla With {.ORG = "BOP", .COM = "045"}.NombreFichero)
        Assert.Equal("Boletines\BOP\BOP_2020_03_05_N045.pdf#page=3", New T_LOrdMun With {.ORG = "BOP", .FEC = fec, .COM = "045 a b 3"}.NombreFichero)
        Assert.Equal("Boletines\BOP\BOP_2020_03_05_N045.pdf", New T_LViasPecuarias With {.ORG = "BOP", .FEC = fec, .COM = "045"}.NombreFichero)
    End Sub

    <Fact>
    Public Sub OrdenanzaConCarpetaDeDocumentos()
        Dim raiz = Carpetas.NuevaRaiz()
        ' Unlike a figure's folder, an ordinance folder uses the full five-digit MUN, then OrdMun
        ' and COD.
        Carpetas.Crea(raiz, "Planem\Norm_Urb\41091\OrdMun\OM1")
        Assert.True(New T_COrdMun With {.MUN = "41091", .COD = "OM1"}.ContieneDocumentos)
        Assert.False(New T_COrdMun With {.MUN = "41091", .COD = "OM2"}.ContieneDocumentos)
    End Sub

    <Fact>
    Public Sub AdaptacionParcialYTextoPosterior()
        ' AdaptacionParcialLOUA is the stored type, or "-" when there is none.
        Assert.Equal("-", New TEstPla().AdaptacionParcialLOUA)
        Assert.Equal("TOTAL", New TEstPla With {.TipoAdapParLoua = "TOTAL"}.AdaptacionParcialLOUA)
        ' EnVigor gives SI or NO only when a type other than NO PROCEDE is set and EnVigorAdapLoua
        ' has a value; otherwise it gives "-".
        Assert.Equal("-", New TEstPla With {.TipoAdapParLoua = "TOTAL"}.AdaptacionParcialLOUAEnVigor)
        Assert.Equal("-", New TEstPla With {.TipoAdapParLoua = "NO PROCEDE", .EnVigorAdapLoua = True}.AdaptacionParcialLOUAEnVigor)
        Assert.Equal("SI", New TEstPla With {.TipoAdapParLoua = "TOTAL", .EnVigorAdapLoua = True}.AdaptacionParcialLOUAEnVigor)
        Assert.Equal("NO", New TEstPla With {.TipoAdapParLoua = "TOTAL", .EnVigorAdapLoua = False}.AdaptacionParcialLOUAEnVigor)
        ' TR, DC and RP map to full names; any other TexRef comes back as is.
        Assert.Equal("TEXTO REFUNDIDO", New TEstPla With {.TexRef = "TR"}.DocumentacionPosterior)
        Assert.Equal("DOCUMENTO COMPLEMENTARIO", New TEstPla With {.TexRef = "DC"}.DocumentacionPosterior)
        Assert.Equal("REVISIÓN PARCIAL", New TEstPla With {.TexRef = "RP"}.DocumentacionPosterior)
        Assert.Equal("XX", New TEstPla With {.TexRef = "XX"}.DocumentacionPosterior)
    End Sub

    <Fact>
    Public Sub DocumentacionDelMunicipioEnSusCarpetas()
        Dim raiz = Carpetas.NuevaRaiz()
        Dim m As New TEstPla With {.NumMun = "41091"}
        ' Each flag checks a folder under Planem\Norm_Urb and the full NumMun: PlanGenTram,
        ' PlanOld and PlanGen.
        Assert.False(m.TieneDocumentacionEnTramite)
        Assert.False(m.TieneDocumentacionHistorica)
        Assert.False(m.TieneDocumentacionGeneral)
        Assert.Equal("", m.ObtieneResumen)
        Carpetas.Crea(raiz, "Planem\Norm_Urb\41091\PlanOld")
        Carpetas.Crea(raiz, "Planem\Norm_Urb\41091\PlanGen")
        Carpetas.Crea(raiz, "Planem\Norm_Urb\41091\PlanGenTram")
        Assert.True(m.TieneDocumentacionHistorica)
        Assert.True(m.TieneDocumentacionGeneral)
        ' PlanGenTram counts only once it holds a file; PlanOld and PlanGen count as soon as the
        ' folder exists.
        Assert.False(m.TieneDocumentacionEnTramite)
        ' The summary is 04b_resumen.pdf in PlanGen, and "" until that file exists.
        Assert.Equal("", m.ObtieneResumen)
        Carpetas.Fichero(raiz, "Planem\Norm_Urb\41091\PlanGenTram\memoria.pdf")
        Dim resumen = Carpetas.Fichero(raiz, "Planem\Norm_Urb\41091\PlanGen\04b_resumen.pdf")
        Assert.True(m.TieneDocumentacionEnTramite)
        Assert.Equal(IO.Path.GetFullPath(resumen), IO.Path.GetFullPath(m.ObtieneResumen))
    End Sub

    <Fact>
    Public Sub ClaveDelUsuarioWeb()
        Dim esperado As String
        ' The expected value is SHA-1 over the UTF-8 bytes of a fixed prefix followed by the
        ' password, as lowercase hex, two characters per byte.
        Using h = Security.Cryptography.SHA1.Create()
            esperado = String.Concat(h.ComputeHash(Text.Encoding.UTF8.GetBytes("Jalberen.PAP.2020-secreto")).Select(Function(b) b.ToString("x2")))
        End Using
        Assert.Equal(esperado, New usuariospap().ObtieneSHA1Passwd("secreto"))
    End Sub

    <Fact>
    Public Sub HojaDeCartografia()
        ' The path is fixed up to cardwg2, then the sheet folder H1005 taken from the file name,
        ' then the file; no name gives "", and an unset GeoRef reads as NO.
        Assert.Equal("\suBK\Planos\cardwg2\H1005\H1005_2.dwg", New TNewCartografia With {.NombreArchivo = "H1005_2.dwg"}.NombreFichero)
        Assert.Equal("", New TNewCartografia().NombreFichero)
        Assert.Equal("SI", New TNewCartografia With {.GeoRef = True}.GeoReferenciacion)
        Assert.Equal("NO", New TNewCartografia With {.GeoRef = False}.GeoReferenciacion)
        Assert.Equal("NO", New TNewCartografia().GeoReferenciacion)
    End Sub
End Class
