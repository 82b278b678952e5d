Partial Public Class IDLROOE
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_AUFZUGDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_AUFZUGRow)
        
        Private columnAUTO_ID As Global.System.Data.DataColumn
        
        Private columnLIFT_ID As Global.System.Data.DataColumn
        
        Private columnLIEG_ID As Global.System.Data.DataColumn
        
        Private columnKARTEINR As Global.System.Data.DataColumn
        
        Private columnOBJEKTBEZEICHNUNG As Global.System.Data.DataColumn
        
        Private columnObjekttyp As Global.System.Data.DataColumn
        
        Private columnWirtschaftskoerper As Global.System.Data.DataColumn
        
        Private columnStrasse As Global.System.Data.DataColumn
        
        Private columnHausnr As Global.System.Data.DataColumn
        
        Private columnPLZ As Global.System.Data.DataColumn
        
        Private columnOrt As Global.System.Data.DataColumn
        
        Private columnOBJEKT_ID As Global.System.Data.DataColumn
        
        Private columnBETRIEBSORT As Global.System.Data.DataColumn
        
        Private columnEIGENTUEMER As Global.System.Data.DataColumn
        
        Private columnART As Global.System.Data.DataColumn
        
        Private columnBESCHREIBUNG As Global.System.Data.DataColumn
        
        Private columnANTRIEBSART As Global.System.Data.DataColumn
        
        Private columnNENNLAST_KG As Global.System.Data.DataColumn
        
        Private columnNENNLAST_PERS As Global.System.Data.DataColumn
        
        Private columnNENNGESCHW As Global.System.Data.DataColumn
        
        Private columnFOERDERHOEHE As Global.System.Data.DataColumn
        
        Private columnERRICHTER As Global.System.Data.DataColumn
        
        Private columnBAUJAHR As Global.System.Data.DataColumn
        
        Private columnFABRIKSNR As Global.System.Data.DataColumn
        
        Private columnVOM As Global.System.Data.DataColumn
        
        Private columnBIS As Global.System.Data.DataColumn
        
        Private columnHALTESTELLEN As Global.System.Data.DataColumn
        
        Private columnLADESTELLEN As Global.System.Data.DataColumn
        
        Private columnPRUEFUNG_SACHV As Global.System.Data.DataColumn
        
        Private columnPRUEFUNG_AUFZUGSW As Global.System.Data.DataColumn
        
        Private columnDATUM_BAUBEW As Global.System.Data.DataColumn
        
        Private columnZl_BAUBEW As Global.System.Data.DataColumn
        
        Private columnDATUM_BENUETZUNGSBEW As Global.System.Data.DataColumn
        
        Private columnZL_BENUETZUNGSBEW As Global.System.Data.DataColumn
        
        Private columnNOTRUF As Global.System.Data.DataColumn
        
        Private columnDATUM_ABNAHME As Global.System.Data.DataColumn
        
        Private columnFIRMA_PRUEFER As Global.System.Data.DataColumn
        
        Private columnPRUEFER As Global.System.Data.DataColumn
        
        Private columnSTRASSE_PRUEFER As Global.System.Data.DataColumn
        
        Private columnHAUSNUMMER_PRUEFER As Global.System.Data.DataColumn
        
        Private columnORT_PRUEFER As Global.System.Data.DataColumn
        
        Private columnPLZ_PRUEFER As Global.System.Data.DataColumn
        
        Private columnBEMERKUNGEN As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_1 As Global.System.Data.DataColumn
        
        Private columnWAERTER_1 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_1 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_1 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_2 As Global.System.Data.DataColumn
        
        Private columnWAERTER_2 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_2 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_2 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_3 As Global.System.Data.DataColumn
        
        Private columnWAERTER_3 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_3 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_3 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_4 As Global.System.Data.DataColumn
        
        Private columnWAERTER_4 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_4 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_4 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_5 As Global.System.Data.DataColumn
        
        Private columnWAERTER_5 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_5 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_5 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_6 As Global.System.Data.DataColumn
        
        Private columnWAERTER_6 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_6 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_6 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_7 As Global.System.Data.DataColumn
        
        Private columnWAERTER_7 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_7 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_7 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_8 As Global.System.Data.DataColumn
        
        Private columnWAERTER_8 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_8 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_8 As Global.System.Data.DataColumn
        
        Private columnDATUM_WAERTER_9 As Global.System.Data.DataColumn
        
        Private columnWAERTER_9 As Global.System.Data.DataColumn
        
        Private columnBETREUUNG_9 As Global.System.Data.DataColumn
        
        Private columnNOTBEFREIUNG_9 As Global.System.Data.DataColumn
        
        Private columnORT_PRUEFBUCH As Global.System.Data.DataColumn
        
        Private columnLETZTE_PRUEFUNG As Global.System.Data.DataColumn
        
        Private columnLETZTER_PRUEFER As Global.System.Data.DataColumn
        
        Private columnANMERKUNG_GBS As Global.System.Data.DataColumn
        
        Private columnNAECHSTE_PRUEFUNG As Global.System.Data.DataColumn
        
        Private columnErinnerung As Global.System.Data.DataColumn
        
        Private columnFA_NAME As Global.System.Data.DataColumn
        
        Private columnFA_ANSPRECHPARTNER As Global.System.Data.DataColumn
        
        Private columnFA_TELEFON As Global.System.Data.DataColumn
        
        Private columnFA_MOBIL As Global.System.Data.DataColumn
        
        Private columnFA_EMAIL As Global.System.Data.DataColumn
        
        Private columnFA_WARTUNGSINTERVALL As Global.System.Data.DataColumn
        
        Private columnBemerkung As Global.System.Data.DataColumn
        
        Private columnKosten As Global.System.Data.DataColumn
        
        Private columnDatumBehebung As Global.System.Data.DataColumn
        
        Private columnDatumErinnerung As Global.System.Data.DataColumn
        
        Private columnBelegnummer As Global.System.Data.DataColumn
        
        Private columnAbgeschlossen As Global.System.Data.DataColumn
        
        Private columnAufzugID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overloads Function AddT_AUFZUGRow( _
                    ByVal AUTO_ID As Integer,  _
                    ByVal LIFT_ID As String,  _
                    ByVal LIEG_ID As String,  _
                    ByVal KARTEINR As String,  _
                    ByVal OBJEKTBEZEICHNUNG As String,  _
                    ByVal Objekttyp As String,  _
                    ByVal Wirtschaftskoerper As String,  _
                    ByVal Strasse As String,  _
                    ByVal Hausnr As String,  _
                    ByVal PLZ As String,  _
                    ByVal Ort As String,  _
                    ByVal OBJEKT_ID As String,  _
                    ByVal BETRIEBSORT As String,  _
                    ByVal EIGENTUEMER As String,  _
                    ByVal ART As String,  _
                    ByVal BESCHREIBUNG As String,  _
                    ByVal ANTRIEBSART As String,  _
                    ByVal NENNLAST_KG As String,  _
                    ByVal NENNLAST_PERS As String,  _
                    ByVal NENNGESCHW As String,  _
                    ByVal FOERDERHOEHE As String,  _
                    ByVal ERRICHTER As String,  _
                    ByVal BAUJAHR As String,  _
                    ByVal FABRIKSNR As String,  _
                    ByVal VOM As String,  _
                    ByVal BIS As String,  _
                    ByVal HALTESTELLEN As Integer,  _
                    ByVal LADESTELLEN As Integer,  _
                    ByVal PRUEFUNG_SACHV As String,  _
                    ByVal PRUEFUNG_AUFZUGSW As String,  _
                    ByVal DATUM_BAUBEW As Date,  _
                    ByVal Zl_BAUBEW As String,  _
                    ByVal DATUM_BENUETZUNGSBEW As Date,  _
                    ByVal ZL_BENUETZUNGSBEW As String,  _
                    ByVal NOTRUF As String,  _
                    ByVal DATUM_ABNAHME As String,  _
                    ByVal FIRMA_PRUEFER As String,  _
                    ByVal PRUEFER As String,  _
                    ByVal STRASSE_PRUEFER As String,  _
                    ByVal HAUSNUMMER_PRUEFER As String,  _
                    ByVal ORT_PRUEFER As String,  _
                    ByVal PLZ_PRUEFER As String,  _
                    ByVal BEMERKUNGEN As String,  _
                    ByVal DATUM_WAERTER_1 As Date,  _
                    ByVal WAERTER_1 As String,  _
                    ByVal BETREUUNG_1 As Boolean,  _
                    ByVal NOTBEFREIUNG_1 As Boolean,  _
                    ByVal DATUM_WAERTER_2 As Date,  _
                    ByVal WAERTER_2 As String,  _
                    ByVal BETREUUNG_2 As Boolean,  _
                    ByVal NOTBEFREIUNG_2 As Boolean,  _
                    ByVal DATUM_WAERTER_3 As Date,  _
                    ByVal WAERTER_3 As String,  _
                    ByVal BETREUUNG_3 As Boolean,  _
                    ByVal NOTBEFREIUNG_3 As Boolean,  _
                    ByVal DATUM_WAERTER_4 As Date,  _
                    ByVal WAERTER_4 As String,  _
                    ByVal BETREUUNG_4 As Boolean,  _
                    ByVal NOTBEFREIUNG_4 As Boolean,  _
                    ByVal DATUM_WAERTER_5 As Date,  _
                    ByVal WAERTER_5 As String,  _
                    ByVal BETREUUNG_5 As Boolean,  _
                    ByVal NOTBEFREIUNG_5 As Boolean,  _
                    ByVal DATUM_WAERTER_6 As Date,  _
                    ByVal WAERTER_6 As String,  _
                    ByVal BETREUUNG_6 As Boolean,  _
                    ByVal NOTBEFREIUNG_6 As Boolean,  _
                    ByVal DATUM_WAERTER_7 As Date,  _
                    ByVal WAERTER_7 As String,  _
                    ByVal BETREUUNG_7 As Boolean,  _
                    ByVal NOTBEFREIUNG_7 As Boolean,  _
                    ByVal DATUM_WAERTER_8 As Date,  _
                    ByVal WAERTER_8 As String,  _
                    ByVal BETREUUNG_8 As Boolean,  _
                    ByVal NOTBEFREIUNG_8 As Boolean,  _
                    ByVal DATUM_WAERTER_9 As Date,  _
                    ByVal WAERTER_9 As String,  _
                    ByVal BETREUUNG_9 As Boolean,  _
                    ByVal NOTBEFREIUNG_9 As Boolean,  _
                    ByVal ORT_PRUEFBUCH As String,  _
                    ByVal LETZTE_PRUEFUNG As Date,  _
                    ByVal LETZTER_PRUEFER As String,  _
                    ByVal ANMERKUNG_GBS As String,  _
                    ByVal NAECHSTE_PRUEFUNG As String,  _
                    ByVal Erinnerung As String,  _
                    ByVal FA_NAME As String,  _
                    ByVal FA_ANSPRECHPARTNER As String,  _
                    ByVal FA_TELEFON As String,  _
                    ByVal FA_MOBIL As String,  _
                    ByVal FA_EMAIL As String,  _
                    ByVal FA_WARTUNGSINTERVALL As String,  _
                    ByVal Bemerkung As String,  _
                    ByVal Kosten As String,  _
                    ByVal DatumBehebung As String,  _
                    ByVal DatumErinnerung As String,  _
                    ByVal Belegnummer As String,  _
                    ByVal Abgeschlossen As String,  _
                    ByVal AufzugID As String) As T_AUFZUGRow
            Dim rowT_AUFZUGRow As T_AUFZUGRow = CType(Me.NewRow,T_AUFZUGRow)
            Dim columnValuesArray() As Object = New Object() {AUTO_ID, LIFT_ID, LIEG_ID, KARTEINR, OBJEKTBEZEICHNUNG, Objekttyp, Wirtschaftskoerper, Strasse, Hausnr, PLZ, Ort, OBJEKT_ID, BETRIEBSORT, EIGENTUEMER, ART, BESCHREIBUNG, ANTRIEBSART, NENNLAST_KG, NENNLAST_PERS, NENNGESCHW, FOERDERHOEHE, ERRICHTER, BAUJAHR, FABRIKSNR, VOM, BIS, HALTESTELLEN, LADESTELLEN, PRUEFUNG_SACHV, PRUEFUNG_AUFZUGSW, DATUM_BAUBEW, Zl_BAUBEW, DATUM_BENUETZUNGSBEW, ZL_BENUETZUNGSBEW, NOTRUF, DATUM_ABNAHME, FIRMA_PRUEFER, PRUEFER, STRASSE_PRUEFER, HAUSNUMMER_PRUEFER, ORT_PRUEFER, PLZ_PRUEFER, BEMERKUNGEN, DATUM_WAERTER_1, WAERTER_1, BETREUUNG_1, NOTBEFREIUNG_1, DATUM_WAERTER_2, WAERTER_2, BETREUUNG_2, NOTBEFREIUNG_2, DATUM_WAERTER_3, WAERTER_3, BETREUUNG_3, NOTBEFREIUNG_3, DATUM_WAERTER_4, WAERTER_4, BETREUUNG_4, NOTBEFREIUNG_4, DATUM_WAERTER_5, WAERTER_5, BETREUUNG_5, NOTBEFREIUNG_5, DATUM_WAERTER_6, WAERTER_6, BETREUUNG_6, NOTBEFREIUNG_6, DATUM_WAERTER_7, WAERTER_7, BETREUUNG_7, NOTBEFREIUNG_7, DATUM_WAERTER_8, WAERTER_8, BETREUUNG_8, NOTBEFREIUNG_8, DATUM_WAERTER_9, WAERTER_9, BETREUUNG_9, NOTBEFREIUNG_9, ORT_PRUEFBUCH, LETZTE_PRUEFUNG, LETZTER_PRUEFER, ANMERKUNG_GBS, NAECHSTE_PRUEFUNG, Erinnerung, FA_NAME, FA_ANSPRECHPARTNER, FA_TELEFON, FA_MOBIL, FA_EMAIL, FA_WARTUNGSINTERVALL, Bemerkung, Kosten, DatumBehebung, DatumErinnerung, Belegnummer, Abgeschlossen, AufzugID}
            rowT_AUFZUGRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_AUFZUGRow)
            Return rowT_AUFZUGRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function FindByAUTO_ID(ByVal AUTO_ID As Integer) As T_AUFZUGRow
            Return CType(Me.Rows.Find(New Object() {AUTO_ID}),T_AUFZUGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_AUFZUGDataTable = CType(MyBase.Clone,T_AUFZUGDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_AUFZUGDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnAUTO_ID = MyBase.Columns("AUTO_ID")
            Me.columnLIFT_ID = MyBase.Columns("LIFT_ID")
            Me.columnLIEG_ID = MyBase.Columns("LIEG_ID")
            Me.columnKARTEINR = MyBase.Columns("KARTEINR")
            Me.columnOBJEKTBEZEICHNUNG = MyBase.Columns("OBJEKTBEZEICHNUNG")
            Me.columnObjekttyp = MyBase.Columns("Objekttyp")
            Me.columnWirtschaftskoerper = MyBase.Columns("Wirtschaftskoerper")
            Me.columnStrasse = MyBase.Columns("Strasse")
            Me.columnHausnr = MyBase.Columns("Hausnr")
            Me.columnPLZ = MyBase.Columns("PLZ")
            Me.columnOrt = MyBase.Columns("Ort")
            Me.columnOBJEKT_ID = MyBase.Columns("OBJEKT_ID")
            Me.columnBETRIEBSORT = MyBase.Columns("BETRIEBSORT")
            Me.columnEIGENTUEMER = MyBase.Columns("EIGENTUEMER")
            Me.columnART = MyBase.Columns("ART")
            Me.columnBESCHREIBUNG = MyBase.Columns("BESCHREIBUNG")
            Me.columnANTRIEBSART = MyBase.Columns("ANTRIEBSART")
            Me.columnNENNLAST_KG = MyBase.Columns("NENNLAST_KG")
            Me.columnNENNLAST_PERS = MyBase.Columns("NENNLAST_PERS")
            Me.columnNENNGESCHW = MyBase.Columns("NENNGESCHW")
            Me.columnFOERDERHOEHE = MyBase.Columns("FOERDERHOEHE")
            Me.columnERRICHTER = MyBase.Columns("ERRICHTER")
            Me.columnBAUJAHR = MyBase.Columns("BAUJAHR")
            Me.columnFABRIKSNR = MyBase.Columns("FABRIKSNR")
            Me.columnVOM = MyBase.Columns("VOM")
            Me.columnBIS = MyBase.Columns("BIS")
            Me.columnHALTESTELLEN = MyBase.Columns("HALTESTELLEN")
            Me.columnLADESTELLEN = MyBase.Columns("LADESTELLEN")
            Me.columnPRUEFUNG_SACHV = MyBase.Columns("PRUEFUNG_SACHV")
            Me.columnPRUEFUNG_AUFZUGSW = MyBase.Columns("PRUEFUNG_AUFZUGSW")
            Me.columnDATUM_BAUBEW = MyBase.Columns("DATUM BAUBEW")
            Me.columnZl_BAUBEW = MyBase.Columns("Zl_BAUBEW")
            Me.columnDATUM_BENUETZUNGSBEW = MyBase.Columns("DATUM BENUETZUNGSBEW")
            Me.columnZL_BENUETZUNGSBEW = MyBase.Columns("ZL_BENUETZUNGSBEW")
            Me.columnNOTRUF = MyBase.Columns("NOTRUF")
            Me.columnDATUM_ABNAHME = MyBase.Columns("DATUM_ABNAHME")
            Me.columnFIRMA_PRUEFER = MyBase.Columns("FIRMA_PRUEFER")
            Me.columnPRUEFER = MyBase.Columns("PRUEFER")
            Me.columnSTRASSE_PRUEFER = MyBase.Columns("STRASSE_PRUEFER")
            Me.columnHAUSNUMMER_PRUEFER = MyBase.Columns("HAUSNUMMER_PRUEFER")
            Me.columnORT_PRUEFER = MyBase.Columns("ORT_PRUEFER")
            Me.columnPLZ_PRUEFER = MyBase.Columns("PLZ_PRUEFER")
            Me.columnBEMERKUNGEN = MyBase.Columns("BEMERKUNGEN")
            Me.columnDATUM_WAERTER_1 = MyBase.Columns("DATUM_WAERTER_1")
            Me.columnWAERTER_1 = MyBase.Columns("WAERTER_1")
            Me.columnBETREUUNG_1 = MyBase.Columns("BETREUUNG_1")
            Me.columnNOTBEFREIUNG_1 = MyBase.Columns("NOTBEFREIUNG_1")
            Me.columnDATUM_WAERTER_2 = MyBase.Columns("DATUM_WAERTER_2")
            Me.columnWAERTER_2 = MyBase.Columns("WAERTER_2")
            Me.columnBETREUUNG_2 = MyBase.Columns("BETREUUNG_2")
            Me.columnNOTBEFREIUNG_2 = MyBase.Columns("NOTBEFREIUNG_2")
            Me.columnDATUM_WAERTER_3 = MyBase.Columns("DATUM_WAERTER_3")
            Me.columnWAERTER_3 = MyBase.Columns("WAERTER_3")
            Me.columnBETREUUNG_3 = MyBase.Columns("BETREUUNG_3")
            Me.columnNOTBEFREIUNG_3 = MyBase.Columns("NOTBEFREIUNG_3")
            Me.columnDATUM_WAERTER_4 = MyBase.Columns("DATUM_WAERTER_4")
            Me.columnWAERTER_4 = MyBase.Columns("WAERTER_4")
            Me.columnBETREUUNG_4 = MyBase.Columns("BETREUUNG_4")
            Me.columnNOTBEFREIUNG_4 = MyBase.Columns("NOTBEFREIUNG_4")
            Me.columnDATUM_WAERTER_5 = MyBase.Columns("DATUM_WAERTER_5")
            Me.columnWAERTER_5 = MyBase.Columns("WAERTER_5")
            Me.columnBETREUUNG_5 = MyBase.Columns("BETREUUNG_5")
            Me.columnNOTBEFREIUNG_5 = MyBase.Columns("NOTBEFREIUNG_5")
            Me.columnDATUM_WAERTER_6 = MyBase.Columns("DATUM_WAERTER_6")
            Me.columnWAERTER_6 = MyBase.Columns("WAERTER_6")
            Me.columnBETREUUNG_6 = MyBase.Columns("BETREUUNG_6")
            Me.columnNOTBEFREIUNG_6 = MyBase.Columns("NOTBEFREIUNG_6")
            Me.columnDATUM_WAERTER_7 = MyBase.Columns("DATUM_WAERTER_7")
            Me.columnWAERTER_7 = MyBase.Columns("WAERTER_7")
            Me.columnBETREUUNG_7 = MyBase.Columns("BETREUUNG_7")
            Me.columnNOTBEFREIUNG_7 = MyBase.Columns("NOTBEFREIUNG_7")
            Me.columnDATUM_WAERTER_8 = MyBase.Columns("DATUM_WAERTER_8")
            Me.columnWAERTER_8 = MyBase.Columns("WAERTER_8")
            Me.columnBETREUUNG_8 = MyBase.Columns("BETREUUNG_8")
            Me.columnNOTBEFREIUNG_8 = MyBase.Columns("NOTBEFREIUNG_8")
            Me.columnDATUM_WAERTER_9 = MyBase.Columns("DATUM_WAERTER_9")
            Me.columnWAERTER_9 = MyBase.Columns("WAERTER_9")
            Me.columnBETREUUNG_9 = MyBase.Columns("BETREUUNG_9")
            Me.columnNOTBEFREIUNG_9 = MyBase.Columns("NOTBEFREIUNG_9")
            Me.columnORT_PRUEFBUCH = MyBase.Columns("ORT_PRUEFBUCH")
            Me.columnLETZTE_PRUEFUNG = MyBase.Columns("LETZTE_PRUEFUNG")
            Me.columnLETZTER_PRUEFER = MyBase.Columns("LETZTER_PRUEFER")
            Me.columnANMERKUNG_GBS = MyBase.Columns("ANMERKUNG_GBS")
            Me.columnNAECHSTE_PRUEFUNG = MyBase.Columns("NAECHSTE_PRUEFUNG")
            Me.columnErinnerung = MyBase.Columns("Erinnerung")
            Me.columnFA_NAME = MyBase.Columns("FA_NAME")
            Me.columnFA_ANSPRECHPARTNER = MyBase.Columns("FA_ANSPRECHPARTNER")
            Me.columnFA_TELEFON = MyBase.Columns("FA_TELEFON")
            Me.columnFA_MOBIL = MyBase.Columns("FA_MOBIL")
            Me.columnFA_EMAIL = MyBase.Columns("FA_EMAIL")
            Me.columnFA_WARTUNGSINTERVALL = MyBase.Columns("FA_WARTUNGSINTERVALL")
            Me.columnBemerkung = MyBase.Columns("Bemerkung")
            Me.columnKosten = MyBase.Columns("Kosten")
            Me.columnDatumBehebung = MyBase.Columns("DatumBehebung")
            Me.columnDatumErinnerung = MyBase.Columns("DatumErinnerung")
            Me.columnBelegnummer = MyBase.Columns("Belegnummer")
            Me.columnAbgeschlossen = MyBase.Columns("Abgeschlossen")
            Me.columnAufzugID = MyBase.Columns("AufzugID")
        End Sub
        
    End Class
    
End Class
