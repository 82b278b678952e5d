Option Strict Off
Option Explicit On

Partial Public Class IDLROOE
    Inherits Global.System.Data.DataSet
    
    Partial Public Class T_AUFZUGDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_AUFZUGRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Private Sub InitClass()
            Me.columnAUTO_ID = New Global.System.Data.DataColumn("AUTO_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTO_ID)
            Me.columnLIFT_ID = New Global.System.Data.DataColumn("LIFT_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLIFT_ID)
            Me.columnLIEG_ID = New Global.System.Data.DataColumn("LIEG_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLIEG_ID)
            Me.columnKARTEINR = New Global.System.Data.DataColumn("KARTEINR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKARTEINR)
            Me.columnOBJEKTBEZEICHNUNG = New Global.System.Data.DataColumn("OBJEKTBEZEICHNUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBJEKTBEZEICHNUNG)
            Me.columnObjekttyp = New Global.System.Data.DataColumn("Objekttyp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObjekttyp)
            Me.columnWirtschaftskoerper = New Global.System.Data.DataColumn("Wirtschaftskoerper", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWirtschaftskoerper)
            Me.columnStrasse = New Global.System.Data.DataColumn("Strasse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStrasse)
            Me.columnHausnr = New Global.System.Data.DataColumn("Hausnr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHausnr)
            Me.columnPLZ = New Global.System.Data.DataColumn("PLZ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLZ)
            Me.columnOrt = New Global.System.Data.DataColumn("Ort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrt)
            Me.columnOBJEKT_ID = New Global.System.Data.DataColumn("OBJEKT_ID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBJEKT_ID)
            Me.columnBETRIEBSORT = New Global.System.Data.DataColumn("BETRIEBSORT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETRIEBSORT)
            Me.columnEIGENTUEMER = New Global.System.Data.DataColumn("EIGENTUEMER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEIGENTUEMER)
            Me.columnART = New Global.System.Data.DataColumn("ART", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnART)
            Me.columnBESCHREIBUNG = New Global.System.Data.DataColumn("BESCHREIBUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBESCHREIBUNG)
            Me.columnANTRIEBSART = New Global.System.Data.DataColumn("ANTRIEBSART", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANTRIEBSART)
            Me.columnNENNLAST_KG = New Global.System.Data.DataColumn("NENNLAST_KG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNENNLAST_KG)
            Me.columnNENNLAST_PERS = New Global.System.Data.DataColumn("NENNLAST_PERS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNENNLAST_PERS)
            Me.columnNENNGESCHW = New Global.System.Data.DataColumn("NENNGESCHW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNENNGESCHW)
            Me.columnFOERDERHOEHE = New Global.System.Data.DataColumn("FOERDERHOEHE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFOERDERHOEHE)
            Me.columnERRICHTER = New Global.System.Data.DataColumn("ERRICHTER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnERRICHTER)
            Me.columnBAUJAHR = New Global.System.Data.DataColumn("BAUJAHR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBAUJAHR)
            Me.columnFABRIKSNR = New Global.System.Data.DataColumn("FABRIKSNR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFABRIKSNR)
            Me.columnVOM = New Global.System.Data.DataColumn("VOM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVOM)
            Me.columnBIS = New Global.System.Data.DataColumn("BIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBIS)
            Me.columnHALTESTELLEN = New Global.System.Data.DataColumn("HALTESTELLEN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHALTESTELLEN)
            Me.columnLADESTELLEN = New Global.System.Data.DataColumn("LADESTELLEN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLADESTELLEN)
            Me.columnPRUEFUNG_SACHV = New Global.System.Data.DataColumn("PRUEFUNG_SACHV", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRUEFUNG_SACHV)
            Me.columnPRUEFUNG_AUFZUGSW = New Global.System.Data.DataColumn("PRUEFUNG_AUFZUGSW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRUEFUNG_AUFZUGSW)
            Me.columnDATUM_BAUBEW = New Global.System.Data.DataColumn("DATUM BAUBEW", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_BAUBEW)
            Me.columnZl_BAUBEW = New Global.System.Data.DataColumn("Zl_BAUBEW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZl_BAUBEW)
            Me.columnDATUM_BENUETZUNGSBEW = New Global.System.Data.DataColumn("DATUM BENUETZUNGSBEW", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_BENUETZUNGSBEW)
            Me.columnZL_BENUETZUNGSBEW = New Global.System.Data.DataColumn("ZL_BENUETZUNGSBEW", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZL_BENUETZUNGSBEW)
            Me.columnNOTRUF = New Global.System.Data.DataColumn("NOTRUF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTRUF)
            Me.columnDATUM_ABNAHME = New Global.System.Data.DataColumn("DATUM_ABNAHME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_ABNAHME)
            Me.columnFIRMA_PRUEFER = New Global.System.Data.DataColumn("FIRMA_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFIRMA_PRUEFER)
            Me.columnPRUEFER = New Global.System.Data.DataColumn("PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRUEFER)
            Me.columnSTRASSE_PRUEFER = New Global.System.Data.DataColumn("STRASSE_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTRASSE_PRUEFER)
            Me.columnHAUSNUMMER_PRUEFER = New Global.System.Data.DataColumn("HAUSNUMMER_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHAUSNUMMER_PRUEFER)
            Me.columnORT_PRUEFER = New Global.System.Data.DataColumn("ORT_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORT_PRUEFER)
            Me.columnPLZ_PRUEFER = New Global.System.Data.DataColumn("PLZ_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPLZ_PRUEFER)
            Me.columnBEMERKUNGEN = New Global.System.Data.DataColumn("BEMERKUNGEN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBEMERKUNGEN)
            Me.columnDATUM_WAERTER_1 = New Global.System.Data.DataColumn("DATUM_WAERTER_1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_1)
            Me.columnWAERTER_1 = New Global.System.Data.DataColumn("WAERTER_1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_1)
            Me.columnBETREUUNG_1 = New Global.System.Data.DataColumn("BETREUUNG_1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_1)
            Me.columnNOTBEFREIUNG_1 = New Global.System.Data.DataColumn("NOTBEFREIUNG_1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_1)
            Me.columnDATUM_WAERTER_2 = New Global.System.Data.DataColumn("DATUM_WAERTER_2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_2)
            Me.columnWAERTER_2 = New Global.System.Data.DataColumn("WAERTER_2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_2)
            Me.columnBETREUUNG_2 = New Global.System.Data.DataColumn("BETREUUNG_2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_2)
            Me.columnNOTBEFREIUNG_2 = New Global.System.Data.DataColumn("NOTBEFREIUNG_2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_2)
            Me.columnDATUM_WAERTER_3 = New Global.System.Data.DataColumn("DATUM_WAERTER_3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_3)
            Me.columnWAERTER_3 = New Global.System.Data.DataColumn("WAERTER_3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_3)
            Me.columnBETREUUNG_3 = New Global.System.Data.DataColumn("BETREUUNG_3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_3)
            Me.columnNOTBEFREIUNG_3 = New Global.System.Data.DataColumn("NOTBEFREIUNG_3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_3)
            Me.columnDATUM_WAERTER_4 = New Global.System.Data.DataColumn("DATUM_WAERTER_4", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_4)
            Me.columnWAERTER_4 = New Global.System.Data.DataColumn("WAERTER_4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_4)
            Me.columnBETREUUNG_4 = New Global.System.Data.DataColumn("BETREUUNG_4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_4)
            Me.columnNOTBEFREIUNG_4 = New Global.System.Data.DataColumn("NOTBEFREIUNG_4", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_4)
            Me.columnDATUM_WAERTER_5 = New Global.System.Data.DataColumn("DATUM_WAERTER_5", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_5)
            Me.columnWAERTER_5 = New Global.System.Data.DataColumn("WAERTER_5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_5)
            Me.columnBETREUUNG_5 = New Global.System.Data.DataColumn("BETREUUNG_5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_5)
            Me.columnNOTBEFREIUNG_5 = New Global.System.Data.DataColumn("NOTBEFREIUNG_5", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_5)
            Me.columnDATUM_WAERTER_6 = New Global.System.Data.DataColumn("DATUM_WAERTER_6", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_6)
            Me.columnWAERTER_6 = New Global.System.Data.DataColumn("WAERTER_6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_6)
            Me.columnBETREUUNG_6 = New Global.System.Data.DataColumn("BETREUUNG_6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_6)
            Me.columnNOTBEFREIUNG_6 = New Global.System.Data.DataColumn("NOTBEFREIUNG_6", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_6)
            Me.columnDATUM_WAERTER_7 = New Global.System.Data.DataColumn("DATUM_WAERTER_7", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_7)
            Me.columnWAERTER_7 = New Global.System.Data.DataColumn("WAERTER_7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_7)
            Me.columnBETREUUNG_7 = New Global.System.Data.DataColumn("BETREUUNG_7", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_7)
            Me.columnNOTBEFREIUNG_7 = New Global.System.Data.DataColumn("NOTBEFREIUNG_7", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_7)
            Me.columnDATUM_WAERTER_8 = New Global.System.Data.DataColumn("DATUM_WAERTER_8", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_8)
            Me.columnWAERTER_8 = New Global.System.Data.DataColumn("WAERTER_8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_8)
            Me.columnBETREUUNG_8 = New Global.System.Data.DataColumn("BETREUUNG_8", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_8)
            Me.columnNOTBEFREIUNG_8 = New Global.System.Data.DataColumn("NOTBEFREIUNG_8", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_8)
            Me.columnDATUM_WAERTER_9 = New Global.System.Data.DataColumn("DATUM_WAERTER_9", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDATUM_WAERTER_9)
            Me.columnWAERTER_9 = New Global.System.Data.DataColumn("WAERTER_9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWAERTER_9)
            Me.columnBETREUUNG_9 = New Global.System.Data.DataColumn("BETREUUNG_9", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBETREUUNG_9)
            Me.columnNOTBEFREIUNG_9 = New Global.System.Data.DataColumn("NOTBEFREIUNG_9", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOTBEFREIUNG_9)
            Me.columnORT_PRUEFBUCH = New Global.System.Data.DataColumn("ORT_PRUEFBUCH", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORT_PRUEFBUCH)
            Me.columnLETZTE_PRUEFUNG = New Global.System.Data.DataColumn("LETZTE_PRUEFUNG", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLETZTE_PRUEFUNG)
            Me.columnLETZTER_PRUEFER = New Global.System.Data.DataColumn("LETZTER_PRUEFER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLETZTER_PRUEFER)
            Me.columnANMERKUNG_GBS = New Global.System.Data.DataColumn("ANMERKUNG_GBS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnANMERKUNG_GBS)
            Me.columnNAECHSTE_PRUEFUNG = New Global.System.Data.DataColumn("NAECHSTE_PRUEFUNG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAECHSTE_PRUEFUNG)
            Me.columnErinnerung = New Global.System.Data.DataColumn("Erinnerung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErinnerung)
            Me.columnFA_NAME = New Global.System.Data.DataColumn("FA_NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_NAME)
            Me.columnFA_ANSPRECHPARTNER = New Global.System.Data.DataColumn("FA_ANSPRECHPARTNER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_ANSPRECHPARTNER)
            Me.columnFA_TELEFON = New Global.System.Data.DataColumn("FA_TELEFON", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_TELEFON)
            Me.columnFA_MOBIL = New Global.System.Data.DataColumn("FA_MOBIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_MOBIL)
            Me.columnFA_EMAIL = New Global.System.Data.DataColumn("FA_EMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_EMAIL)
            Me.columnFA_WARTUNGSINTERVALL = New Global.System.Data.DataColumn("FA_WARTUNGSINTERVALL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFA_WARTUNGSINTERVALL)
            Me.columnBemerkung = New Global.System.Data.DataColumn("Bemerkung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBemerkung)
            Me.columnKosten = New Global.System.Data.DataColumn("Kosten", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKosten)
            Me.columnDatumBehebung = New Global.System.Data.DataColumn("DatumBehebung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumBehebung)
            Me.columnDatumErinnerung = New Global.System.Data.DataColumn("DatumErinnerung", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatumErinnerung)
            Me.columnBelegnummer = New Global.System.Data.DataColumn("Belegnummer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBelegnummer)
            Me.columnAbgeschlossen = New Global.System.Data.DataColumn("Abgeschlossen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbgeschlossen)
            Me.columnAufzugID = New Global.System.Data.DataColumn("AufzugID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAufzugID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAUTO_ID}, true))
            Me.columnAUTO_ID.AllowDBNull = false
            Me.columnAUTO_ID.Unique = true
            Me.columnLIFT_ID.MaxLength = 16
            Me.columnLIEG_ID.MaxLength = 6
            Me.columnKARTEINR.MaxLength = 50
            Me.columnOBJEKTBEZEICHNUNG.ReadOnly = true
            Me.columnOBJEKTBEZEICHNUNG.MaxLength = 255
            Me.columnObjekttyp.MaxLength = 255
            Me.columnWirtschaftskoerper.MaxLength = 255
            Me.columnStrasse.MaxLength = 255
            Me.columnHausnr.MaxLength = 20
            Me.columnPLZ.MaxLength = 50
            Me.columnOrt.MaxLength = 255
            Me.columnOBJEKT_ID.MaxLength = 3
            Me.columnBETRIEBSORT.MaxLength = 50
            Me.columnEIGENTUEMER.MaxLength = 100
            Me.columnART.MaxLength = 50
            Me.columnBESCHREIBUNG.MaxLength = 50
            Me.columnANTRIEBSART.MaxLength = 50
            Me.columnNENNLAST_KG.MaxLength = 50
            Me.columnNENNLAST_PERS.MaxLength = 50
            Me.columnNENNGESCHW.MaxLength = 50
            Me.columnFOERDERHOEHE.MaxLength = 50
            Me.columnERRICHTER.MaxLength = 50
            Me.columnBAUJAHR.MaxLength = 4
            Me.columnFABRIKSNR.MaxLength = 50
            Me.columnVOM.MaxLength = 50
            Me.columnBIS.MaxLength = 50
            Me.columnPRUEFUNG_SACHV.MaxLength = 50
            Me.columnPRUEFUNG_AUFZUGSW.MaxLength = 50
            Me.columnZl_BAUBEW.MaxLength = 50
            Me.columnZL_BENUETZUNGSBEW.MaxLength = 50
            Me.columnNOTRUF.MaxLength = 50
            Me.columnDATUM_ABNAHME.MaxLength = 50
            Me.columnFIRMA_PRUEFER.MaxLength = 50
            Me.columnPRUEFER.MaxLength = 50
            Me.columnSTRASSE_PRUEFER.MaxLength = 50
            Me.columnHAUSNUMMER_PRUEFER.MaxLength = 50
            Me.columnORT_PRUEFER.MaxLength = 50
            Me.columnPLZ_PRUEFER.MaxLength = 50
            Me.columnBEMERKUNGEN.MaxLength = 200
            Me.columnWAERTER_1.MaxLength = 50
            Me.columnBETREUUNG_1.AllowDBNull = false
            Me.columnNOTBEFREIUNG_1.AllowDBNull = false
            Me.columnWAERTER_2.MaxLength = 50
            Me.columnBETREUUNG_2.AllowDBNull = false
            Me.columnNOTBEFREIUNG_2.AllowDBNull = false
            Me.columnWAERTER_3.MaxLength = 50
            Me.columnBETREUUNG_3.AllowDBNull = false
            Me.columnNOTBEFREIUNG_3.AllowDBNull = false
            Me.columnWAERTER_4.MaxLength = 50
            Me.columnBETREUUNG_4.AllowDBNull = false
            Me.columnNOTBEFREIUNG_4.AllowDBNull = false
            Me.columnWAERTER_5.MaxLength = 50
            Me.columnBETREUUNG_5.AllowDBNull = false
            Me.columnNOTBEFREIUNG_5.AllowDBNull = false
            Me.columnWAERTER_6.MaxLength = 50
            Me.columnBETREUUNG_6.AllowDBNull = false
            Me.columnNOTBEFREIUNG_6.AllowDBNull = false
            Me.columnWAERTER_7.MaxLength = 50
            Me.columnBETREUUNG_7.AllowDBNull = false
            Me.columnNOTBEFREIUNG_7.AllowDBNull = false
            Me.columnWAERTER_8.MaxLength = 50
            Me.columnBETREUUNG_8.AllowDBNull = false
            Me.columnNOTBEFREIUNG_8.AllowDBNull = false
            Me.columnWAERTER_9.MaxLength = 50
            Me.columnBETREUUNG_9.AllowDBNull = false
            Me.columnNOTBEFREIUNG_9.AllowDBNull = false
            Me.columnORT_PRUEFBUCH.MaxLength = 50
            Me.columnLETZTER_PRUEFER.MaxLength = 50
            Me.columnANMERKUNG_GBS.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Function NewT_AUFZUGRow() As T_AUFZUGRow
            Return CType(Me.NewRow,T_AUFZUGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_AUFZUGRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_AUFZUGRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_AUFZUGRowChangedEvent) Is Nothing) Then
                RaiseEvent T_AUFZUGRowChanged(Me, New T_AUFZUGRowChangeEvent(CType(e.Row,T_AUFZUGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_AUFZUGRowChangingEvent) Is Nothing) Then
                RaiseEvent T_AUFZUGRowChanging(Me, New T_AUFZUGRowChangeEvent(CType(e.Row,T_AUFZUGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_AUFZUGRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_AUFZUGRowDeleted(Me, New T_AUFZUGRowChangeEvent(CType(e.Row,T_AUFZUGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_AUFZUGRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_AUFZUGRowDeleting(Me, New T_AUFZUGRowChangeEvent(CType(e.Row,T_AUFZUGRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Sub RemoveT_AUFZUGRow(ByVal row As T_AUFZUGRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
