-- Config/Setting.db: the database of FenvevoNet (tax year 2560).
-- The build turns this file into $(OutDir)Config/Setting.db with sqlite3 (see FenvevoNet.vbproj).
-- Types are read through Mono.Data.Sqlite: amounts are NUMERIC (Decimal; REAL would come back as
-- Single), PINs, codes and dates TEXT, the two check-box columns BOOLEAN.
BEGIN;

-- Reference data, read only
CREATE TABLE message (code TEXT PRIMARY KEY, "desc" TEXT NOT NULL);
-- Column 8 (pageFlag) is read by position.
CREATE TABLE exprate (
  code TEXT PRIMARY KEY, "desc" TEXT NOT NULL, PerExp INTEGER NOT NULL, maxExp NUMERIC NOT NULL,
  perInput INTEGER NOT NULL, expFlag INTEGER NOT NULL, trueFlag INTEGER NOT NULL, "group" TEXT,
  pageFlag TEXT, maxchoose INTEGER, ecode TEXT, MaxObj INTEGER NOT NULL, P100Flag TEXT, incActive TEXT
);
-- RTRIM: one print query looks the code up with a trailing space.
CREATE TABLE country (code TEXT COLLATE RTRIM PRIMARY KEY, nation TEXT NOT NULL, thai_name TEXT, formal TEXT);
CREATE TABLE STOCK_MASTER (STOCK_NID TEXT, STOCK_SHOT_NAME TEXT, STOCK_THAI_NAME TEXT, stock_group TEXT, stock_status TEXT);
CREATE TABLE config (key TEXT PRIMARY KEY, value TEXT);
CREATE TABLE dic (key TEXT, value TEXT);

-- Data of the return being prepared (ships empty)
CREATE TABLE FirstPage (
  fp1_Pin TEXT, fp1_Name TEXT, fp1_Mname TEXT, fp1_Sname TEXT, fp1_BirthDate TEXT, fp1_StatusCode TEXT,
  fp1_TxpStatus TEXT, fp1_IndcForm TEXT, fp1_MarryStatus TEXT, fp1_SpoFrmStatus TEXT, fp1_InterCode BOOLEAN,
  fp1_SpoPin TEXT, fp1_SpoTitle TEXT, fp1_SpoName TEXT, fp1_SpoMname TEXT, fp1_SpoSname TEXT,
  fp1_SpoBirthdate TEXT, fp1_SpoPassNo TEXT, fp1_SpoForNo TEXT
);
CREATE TABLE IncomeSelect (
  fp2_Inc1 INTEGER NOT NULL DEFAULT 0, fp2_Inc2 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc3 INTEGER NOT NULL DEFAULT 0, fp2_Inc4 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc5 INTEGER NOT NULL DEFAULT 0, fp2_Inc6 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc7 INTEGER NOT NULL DEFAULT 0, fp2_Inc8 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc9 INTEGER NOT NULL DEFAULT 0, fp2_Inc10 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc11 INTEGER NOT NULL DEFAULT 0, fp2_Inc12 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc13 INTEGER NOT NULL DEFAULT 0, fp2_Inc14 INTEGER NOT NULL DEFAULT 0,
  fp2_Inc15 INTEGER NOT NULL DEFAULT 0, fp2_Inc16 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod1 INTEGER NOT NULL DEFAULT 0, fp2_Mod2 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod3 INTEGER NOT NULL DEFAULT 0, fp2_Mod4 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod5 INTEGER NOT NULL DEFAULT 0, fp2_Mod6 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod8 INTEGER NOT NULL DEFAULT 0, fp2_Mod9 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod10 INTEGER NOT NULL DEFAULT 0, fp2_Mod10s INTEGER NOT NULL DEFAULT 0,
  fp2_Mod11 INTEGER NOT NULL DEFAULT 0, fp2_Mod12 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod13 INTEGER NOT NULL DEFAULT 0, fp2_Mod14 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod15 INTEGER NOT NULL DEFAULT 0, fp2_Mod16 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod17 INTEGER NOT NULL DEFAULT 0, fp2_Mod18 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod19 INTEGER NOT NULL DEFAULT 0, fp2_Mod20 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod21 INTEGER NOT NULL DEFAULT 0, fp2_Mod22 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod23 INTEGER NOT NULL DEFAULT 0, fp2_Mod25 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod26 INTEGER NOT NULL DEFAULT 0, fp2_Mod27 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod28 INTEGER NOT NULL DEFAULT 0, fp2_Mod29 INTEGER NOT NULL DEFAULT 0,
  fp2_Mod30 INTEGER NOT NULL DEFAULT 0
);
CREATE TABLE PND4012 (
  NID TEXT, f401_Inc NUMERIC, f401_Wth NUMERIC, f401_65Amt NUMERIC, f401_Total NUMERIC, f401_ExpPvd NUMERIC,
  f401_ExpPd NUMERIC, f401_ExpPd1 NUMERIC, f401_ExpPd2 NUMERIC, f401_QpdInc NUMERIC, f401_ExeAmt NUMERIC,
  f401_ExeSaving NUMERIC, f401_Nid TEXT, f401_IncSpo NUMERIC, f401_WthSpo NUMERIC, f401_65AmtSpo NUMERIC,
  f401_TotalSpo NUMERIC, f401_ExpPvdSpo NUMERIC, f401_ExpPdSpo NUMERIC, f401_ExpPd1Spo NUMERIC,
  f401_ExpPd2Spo NUMERIC, f401_QpdIncSpo NUMERIC, f401_ExeAmtSpo NUMERIC, f401_ExeSavingSpo NUMERIC,
  f401_NidSpo TEXT, f402_Inc NUMERIC, f402_Wth NUMERIC, f402_65Amt NUMERIC, f402_Total NUMERIC,
  f402_Nid TEXT, f402_IncSpo NUMERIC, f402_WthSpo NUMERIC, f402_65AmtSpo NUMERIC, f402_TotalSpo NUMERIC,
  f402_NidSpo TEXT, f4012_BfExp NUMERIC, f4012_Exp NUMERIC, f4012_TotNet NUMERIC, f4012_TotWth NUMERIC,
  f4012_BfExpSpo NUMERIC, f4012_ExpSpo NUMERIC, f4012_TotNetSpo NUMERIC, f4012_TotWthSpo NUMERIC
);
CREATE TABLE employer (
  Nid TEXT, EmpName1 TEXT, Year1 TEXT, EmpName2 TEXT, Year2 TEXT, EmpName3 TEXT, Year3 TEXT, Grty NUMERIC,
  IncPf NUMERIC, EmpLawAll NUMERIC, TotRec NUMERIC, OtrGrty NUMERIC, TotNet NUMERIC, eXAge65 NUMERIC,
  DedAmt NUMERIC, IndcSal TEXT, Salary NUMERIC, IndcYear NUMERIC, CalSalary NUMERIC, TotSal NUMERIC,
  IndcExp TEXT, Exp1 NUMERIC, DedExp1 NUMERIC, Exp2 NUMERIC, TotExp NUMERIC, DedExp NUMERIC, ExpAmt NUMERIC,
  NetGrty NUMERIC, TaxGrty NUMERIC, WthGrty NUMERIC, AssGrty NUMERIC, OvrGrty NUMERIC, TotRetirAmt NUMERIC,
  RetireAmt NUMERIC, OtherDet1 TEXT, OtherAmt1 NUMERIC, OtherDet2 TEXT, OtherAmt2 NUMERIC, EmpNameSpo1 TEXT,
  YearSpo1 TEXT, EmpNameSpo2 TEXT, YearSpo2 TEXT, EmpNameSpo3 TEXT, YearSpo3 TEXT, GrtySpo NUMERIC,
  IncPfSpo NUMERIC, EmpLawAllSpo NUMERIC, TotRecSpo NUMERIC, OtrGrtySpo NUMERIC, TotNetSpo NUMERIC,
  eXAge65Spo NUMERIC, DedAmtSpo NUMERIC, IndcSalSpo TEXT, SalarySpo NUMERIC, IndcYearSpo NUMERIC,
  CalSalarySpo NUMERIC, TotSalSpo NUMERIC, IndcExpSpo TEXT, ExpSpo1 NUMERIC, DedExpSpo1 NUMERIC,
  ExpSpo2 NUMERIC, TotExpSpo NUMERIC, DedExpSpo NUMERIC, ExpAmtSpo NUMERIC, NetGrtySpo NUMERIC,
  TaxGrtySpo NUMERIC, WthGrtySpo NUMERIC, AssGrtySpo NUMERIC, OvrGrtySpo NUMERIC, TotRetirAmtSpo NUMERIC,
  RetireAmtSpo NUMERIC, OtherDet1Spo TEXT, OtherAmt1Spo NUMERIC, OtherDet2Spo TEXT, OtherAmt2Spo NUMERIC
);
CREATE TABLE IncomeObj (
  ObjId TEXT, CodeInc TEXT, TotIncome NUMERIC, TotWth NUMERIC, IncRate NUMERIC, SpoRate NUMERIC, IncIncome NUMERIC,
  IncWth NUMERIC, Inc65 NUMERIC, IncTot NUMERIC, SpoIncome NUMERIC, SpoWth NUMERIC, Spo65 NUMERIC,
  SpoTot NUMERIC, ExpRate NUMERIC, ExpTrue NUMERIC, IncExp NUMERIC, SpoExp NUMERIC, IncNet NUMERIC,
  SpoNet NUMERIC, IncNid TEXT, SpoNid TEXT, ExpVis TEXT, ExpChkPer INTEGER DEFAULT 0, ExpChkTru INTEGER DEFAULT 0
);
CREATE TABLE IncomeTotal (
  CodeInc TEXT, IncNet NUMERIC, IncWth NUMERIC, SpoNet NUMERIC, SpoWth NUMERIC
);
CREATE TABLE IncomeTrueA (
  CodeInc TEXT, IncServ NUMERIC, IncSaly NUMERIC, IncOther NUMERIC, IncSum NUMERIC, SpoServ NUMERIC,
  SpoSaly NUMERIC, SpoOther NUMERIC, SpoSum NUMERIC
);
CREATE TABLE IncomeTrueB (
  CodeInc TEXT, IncA1 NUMERIC, IncA2 NUMERIC, IncAS NUMERIC, IncA3 NUMERIC, IncANet NUMERIC, IncB1 NUMERIC,
  IncB2 NUMERIC, IncB3 NUMERIC, IncB4 NUMERIC, IncB5 NUMERIC, IncBNet NUMERIC, IncABS NUMERIC, SpoA1 NUMERIC,
  SpoA2 NUMERIC, SpoAS NUMERIC, SpoA3 NUMERIC, SpoANet NUMERIC, SpoB1 NUMERIC, SpoB2 NUMERIC, SpoB3 NUMERIC,
  SpoB4 NUMERIC, SpoB5 NUMERIC, SpoBNet NUMERIC, SpoABS NUMERIC, info2 TEXT, info3 TEXT, info4 TEXT,
  info5 TEXT
);
CREATE TABLE PND424 (
  f424_Nid TEXT, f424_Inc50 NUMERIC, f424_Wth50 NUMERIC, f424_Inc30 NUMERIC, f424_Wth30 NUMERIC,
  f424_Inc25 NUMERIC, f424_Wth25 NUMERIC, f424_Inc23 NUMERIC, f424_Wth23 NUMERIC, f424_Inc20 NUMERIC,
  f424_Wth20 NUMERIC, f424_Inc15 NUMERIC, f424_Wth15 NUMERIC, f424_Inc125 NUMERIC, f424_Wth125 NUMERIC,
  f424_Inc115 NUMERIC, f424_Wth115 NUMERIC, f424_Inc10 NUMERIC, f424_Wth10 NUMERIC, f424_Inc3 NUMERIC,
  f424_Wth3 NUMERIC, f424_Inc1_5 NUMERIC, f424_Wth1_5 NUMERIC, f424_IncNCr NUMERIC, f424_WthNCr NUMERIC,
  f424_TotInc NUMERIC, f424_TotWth NUMERIC, f424_65Amt NUMERIC, f424_Tot NUMERIC, f424_IncCr NUMERIC,
  f424_WthCr NUMERIC, f424_65AmtCr NUMERIC, f424_TotCr NUMERIC, f424_TotNet NUMERIC, f424_WthNet NUMERIC,
  f424_Inc50Spo NUMERIC, f424_Wth50Spo NUMERIC, f424_Inc30Spo NUMERIC, f424_Wth30Spo NUMERIC,
  f424_Inc25Spo NUMERIC, f424_Wth25Spo NUMERIC, f424_Inc23Spo NUMERIC, f424_Wth23Spo NUMERIC,
  f424_Inc20Spo NUMERIC, f424_Wth20Spo NUMERIC, f424_Inc15Spo NUMERIC, f424_Wth15Spo NUMERIC,
  f424_Inc125Spo NUMERIC, f424_Wth125Spo NUMERIC, f424_Inc115Spo NUMERIC, f424_Wth115Spo NUMERIC,
  f424_Inc10Spo NUMERIC, f424_Wth10Spo NUMERIC, f424_Inc3Spo NUMERIC, f424_Wth3Spo NUMERIC,
  f424_Inc1_5Spo NUMERIC, f424_Wth1_5Spo NUMERIC, f424_IncNCrSpo NUMERIC, f424_WthNCrSpo NUMERIC,
  f424_TotIncSpo NUMERIC, f424_TotWthSpo NUMERIC, f424_65AmtSpo NUMERIC, f424_TotSpo NUMERIC,
  f424_IncCrSpo NUMERIC, f424_WthCrSpo NUMERIC, f424_65AmtCrSpo NUMERIC, f424_TotCrSpo NUMERIC,
  f424_TotNetSpo NUMERIC, f424_WthNetSpo NUMERIC
);
CREATE TABLE PND434_DET (
  f434_No INTEGER, f434_Nid TEXT, f434_Rate50 NUMERIC, f434_Rate30 NUMERIC, f434_Rate25 NUMERIC,
  f434_Rate23 NUMERIC, f434_Rate20 NUMERIC, f434_Rate15 NUMERIC, f434_Rate125 NUMERIC, f434_Rate115 NUMERIC,
  f434_Rate10 NUMERIC, f434_Rate3 NUMERIC, f434_Rate1_5 NUMERIC, f434_RateExc NUMERIC, f434_NonCr NUMERIC,
  f434_Tot NUMERIC, f434_Wth NUMERIC, f434_Remark TEXT, PAY_TYPE TEXT, Nid TEXT, f434_StockType TEXT,
  f434_StockList TEXT
);
CREATE TABLE LTFRMF (
  Nid TEXT, f408R_Inc NUMERIC, f408R_Wth NUMERIC, f408R_ExpWth NUMERIC, f408R_Diff NUMERIC,
  f408R_Exc NUMERIC, f408R_NoExc NUMERIC, f408R_65Amt NUMERIC, f408R_Tot NUMERIC, f408R_Nid TEXT,
  f408R_IncSpo NUMERIC, f408R_WthSpo NUMERIC, f408R_ExpWthSpo NUMERIC, f408R_DiffSpo NUMERIC,
  f408R_ExcSpo NUMERIC, f408R_NoExcSpo NUMERIC, f408R_65AmtSpo NUMERIC, f408R_TotSpo NUMERIC,
  f408R_NidSpo TEXT, f408L_Inc NUMERIC, f408L_Wth NUMERIC, f408L_ExpWth NUMERIC, f408L_Diff NUMERIC,
  f408L_Exc NUMERIC, f408L_NoExc NUMERIC, f408L_65Amt NUMERIC, f408L_Tot NUMERIC, f408L_Nid TEXT,
  f408L_IncSpo NUMERIC, f408L_WthSpo NUMERIC, f408L_ExpWthSpo NUMERIC, f408L_DiffSpo NUMERIC,
  f408L_ExcSpo NUMERIC, f408L_NoExcSpo NUMERIC, f408L_65AmtSpo NUMERIC, f408L_TotSpo NUMERIC,
  f408L_NidSpo TEXT, f408RL_NET NUMERIC, f408RL_Wth NUMERIC, f408RL_NETSpo NUMERIC, f408RL_WthSpo NUMERIC
);
CREATE TABLE PND434_MAS (Nid TEXT, PAY_TYPE TEXT, f434_Tot NUMERIC, f434_Wth NUMERIC);
CREATE TABLE PND409_DET (
  f409_No INTEGER, f409_IncCode TEXT, f409_BfInc NUMERIC, f409_BfExp NUMERIC, f409_BfWth NUMERIC,
  f409_RateInc NUMERIC, f409_RateIncSpo NUMERIC, f409_Inc NUMERIC, f409_IncSpo NUMERIC, f409_65Amt NUMERIC,
  f409_65AmtSpo NUMERIC, f409_Tot NUMERIC, f409_TotSpo NUMERIC, f409_Exp NUMERIC, f409_ExpSpo NUMERIC,
  f409_Tax NUMERIC, f409_TaxSpo NUMERIC, f409_Wth NUMERIC, f409_WthSpo NUMERIC, f409_NetTax NUMERIC,
  f409_NetTaxSpo NUMERIC, f409_Yr NUMERIC, f409_YrSpo NUMERIC
);
CREATE TABLE PND409_MAS (
  f409_No TEXT, f409_TotNet NUMERIC, f409_TotNetSpo NUMERIC, f409_StatusNet TEXT, f409_StatusNetSpo TEXT
);
CREATE TABLE TaxDeduction (
  Nid TEXT, TaxD_PmAllw NUMERIC, TaxD_PmAllwSpo NUMERIC, TaxD_AllwSpo NUMERIC, TaxD_ChdNum INTEGER,
  TaxD_ChdAmt NUMERIC, TaxD_ChdAmtSpo NUMERIC, TaxD_ChdNoStdPin1 TEXT, TaxD_ChdNoStdPin2 TEXT,
  TaxD_ChdNoStdPin3 TEXT, TaxD_ChdStdPin1 TEXT, TaxD_ChdStdPin2 TEXT, TaxD_ChdStdPin3 TEXT,
  TaxD_ChdPin1 TEXT, TaxD_ChdPin2 TEXT, TaxD_ChdPin3 TEXT, TaxD_ChdPin4 TEXT, TaxD_ChdPin5 TEXT,
  TaxD_ChdPin6 TEXT, TaxD_ChdPin7 TEXT, TaxD_DadPin TEXT, TaxD_DadAmt NUMERIC, TaxD_MomPin TEXT,
  TaxD_MomAmt NUMERIC, TaxD_DadPinSpo TEXT, TaxD_DadAmtSpo NUMERIC, TaxD_MomPinSpo TEXT,
  TaxD_MomAmtSpo NUMERIC, TaxD_DadPinH TEXT, TaxD_MomPinH TEXT, TaxD_Health NUMERIC, TaxD_DadPinHSpo TEXT,
  TaxD_MomPinHSpo TEXT, TaxD_HealthSpo NUMERIC, TaxD_InsAmt NUMERIC, TaxD_InsAmtSpo NUMERIC,
  TaxD_RetireInsAmt NUMERIC, TaxD_RetireInsAmtSpo NUMERIC, TaxD_PvdAmt NUMERIC, TaxD_PvdAmtSpo NUMERIC,
  TaxD_Saving NUMERIC, TaxD_SavingSpo NUMERIC, TaxD_RmfAmt NUMERIC, TaxD_RmfAmtSpo NUMERIC,
  TaxD_LtfAmt NUMERIC, TaxD_LtfAmtSpo NUMERIC, TaxD_SsfAmt NUMERIC, TaxD_SsfAmtSpo NUMERIC,
  TaxD_Loan NUMERIC, TaxD_LoanSpo NUMERIC, TaxD_Travel NUMERIC, TaxD_TravelSpo NUMERIC, TaxD_BuyGift NUMERIC,
  TaxD_BuyGiftSpo NUMERIC, TaxD_SongkranTravel NUMERIC, TaxD_SongkranTravelSpo NUMERIC, TaxD_OTop NUMERIC,
  TaxD_OTopSpo NUMERIC, TaxD_DECTravel NUMERIC, TaxD_DECTravelSpo NUMERIC, TaxD_RealEState NUMERIC,
  TaxD_RealEStateSpo NUMERIC, TaxD_RealEStateAmt NUMERIC, TaxD_RealEStateAmtSpo NUMERIC,
  TaxD_HomeRepairs NUMERIC, TaxD_HomeRepairsSpo NUMERIC, TaxD_CarRepairs NUMERIC, TaxD_CarRepairsSpo NUMERIC,
  TaxD_BuyHealthIS NUMERIC, TaxD_BuyHealthISSpo NUMERIC, TaxD_BuyCCTV NUMERIC, TaxD_BuyCCTVSpo NUMERIC,
  TaxD_DebitCard NUMERIC, TaxD_DebitCardSpo NUMERIC, TaxD_SumAmt NUMERIC, TaxD_SumAmtSpo NUMERIC,
  TaxD_SsfAmtSpoSelf NUMERIC
);
CREATE TABLE TaxCal90 (
  Nid TEXT, TaxC_TotDedInc NUMERIC, TaxC_TotPrnAllw NUMERIC, TaxC_IncBfEdu NUMERIC, TaxC_EduAmt1 NUMERIC,
  TaxC_EduAmt NUMERIC, TaxC_IncBfDon NUMERIC, TaxC_DonAmt NUMERIC, TaxC_NetInc NUMERIC, TaxC_TaxAmt NUMERIC,
  TaxC_Assbl NUMERIC, TaxC_AssblTax NUMERIC, TaxC_NetTax NUMERIC, TaxC_TotTax NUMERIC, TaxC_PropPrc NUMERIC,
  TaxC_PropAmt NUMERIC, TaxC_PropPrcSpo NUMERIC, TaxC_PropAmtSpo NUMERIC, TaxC_NetTaxAft NUMERIC,
  TaxC_WthTax NUMERIC, TaxC_9394 NUMERIC, TaxC_IndcAssTax TEXT, TaxC_IndcAssAmt NUMERIC,
  TaxC_IndcSaleTax TEXT, TaxC_IndcSaleAmt NUMERIC, TaxC_InputFloodDonate NUMERIC,
  TaxC_ThinkFloodDonate NUMERIC, TaxC_AfetFloodDonate NUMERIC, TaxC_IndcSumTax TEXT, TaxC_SumTax NUMERIC,
  TaxC_AssTax NUMERIC, TaxC_OvrTax NUMERIC, TaxC_GiveOrTakeTax NUMERIC, TaxC_9091 TEXT,
  TaxC_Paid9091 NUMERIC, TaxC_IndcSubTax TEXT, TaxC_SubTax NUMERIC, TaxC_SurTax NUMERIC,
  TaxC_IndcTotTax TEXT, TaxC_NetTotTax NUMERIC
);
CREATE TABLE TaxCal91 (
  Nid TEXT, TaxC_AssInc NUMERIC, TaxC_ExcAmt NUMERIC, TaxC_IncBfExp NUMERIC, TaxC_ExpAmt NUMERIC,
  TaxC_IncDedExp NUMERIC, TaxC_TotPrnAllw NUMERIC, TaxC_IncBfEdu NUMERIC, TaxC_EduAmt1 NUMERIC,
  TaxC_EduAmt NUMERIC, TaxC_IncBfDon NUMERIC, TaxC_DonAmt NUMERIC, TaxC_NetInc NUMERIC,
  TaxC_NetIncTax NUMERIC, TaxC_PropPrc NUMERIC, TaxC_PropAmt NUMERIC, TaxC_PropPrcSpo NUMERIC,
  TaxC_PropAmtSpo NUMERIC, TaxC_PropTax NUMERIC, TaxC_WthTax NUMERIC, TaxC_IndcNetTax TEXT,
  TaxC_InputFloodDonate NUMERIC, TaxC_ThinkFloodDonate NUMERIC, TaxC_AfetFloodDonate NUMERIC,
  TaxC_NetTax NUMERIC, TaxC_AssTax NUMERIC, TaxC_OvrTax NUMERIC, TaxC_TaxPaid NUMERIC, TaxC_IndcSubTax TEXT,
  TaxC_SubTax NUMERIC, TaxC_SurTax NUMERIC, TaxC_IndcTotTax TEXT, TaxC_TotTax NUMERIC
);
CREATE TABLE AccReport (
  Balance_Bf_Amt NUMERIC, Balance_Bf_Amt_Rem TEXT, Tot_Inc_Amt NUMERIC, Tot_Inc_Amt_Rem TEXT,
  Tot_Exp_Amt NUMERIC, Tot_Exp_Amt_Rem TEXT, Share_Amt NUMERIC, Share_Amt_Rem TEXT, Balance_Af_Amt NUMERIC,
  Balance_Af_Amt_Rem TEXT, Bank_Name TEXT, Bank_Brance TEXT, Acc_Name TEXT, Acc_No TEXT, Cash_Amt NUMERIC,
  Manager_Name TEXT
);
CREATE TABLE IncomeC42 (
  InclIncomeInc26 NUMERIC, InclIncomeSpo26 NUMERIC, InclWithInc26 NUMERIC, InclWithSpo26 NUMERIC,
  InclY65Inc26 NUMERIC, InclY65Spo26 NUMERIC, InclTolInc26 NUMERIC, InclTolSpo26 NUMERIC,
  InclIncomeInc27 NUMERIC, InclIncomeSpo27 NUMERIC, InclY65Inc27 NUMERIC, InclY65Spo27 NUMERIC,
  InclTolInc27 NUMERIC, InclTolSpo27 NUMERIC, InclIncomeInc28 NUMERIC, InclIncomeSpo28 NUMERIC,
  InclY65Inc28 NUMERIC, InclY65Spo28 NUMERIC, InclTolInc28 NUMERIC, InclTolSpo28 NUMERIC,
  InclIncomeIncSum NUMERIC, InclIncomeSpoSum NUMERIC, InclWithIncSum NUMERIC, InclWithSpoSum NUMERIC,
  InclY65IncSum NUMERIC, InclY65SpoSum NUMERIC, InclTolIncSum NUMERIC, InclTolSpoSum NUMERIC,
  exclIncomeInc26 NUMERIC, exclIncomeSpo26 NUMERIC, exclTaxInc26 NUMERIC, exclTaxSpo26 NUMERIC,
  exclWithInc26 NUMERIC, exclWithSpo26 NUMERIC, exclY65Inc26 NUMERIC, exclY65Spo26 NUMERIC,
  exclTolInc26 NUMERIC, exclTolSpo26 NUMERIC, exclIncomeInc27 NUMERIC, exclIncomeSpo27 NUMERIC,
  exclTaxInc27 NUMERIC, exclTaxSpo27 NUMERIC, exclWithInc27 NUMERIC, exclWithSpo27 NUMERIC,
  exclY65Inc27 NUMERIC, exclY65Spo27 NUMERIC, exclTolInc27 NUMERIC, exclTolSpo27 NUMERIC,
  exclIncomeInc28 NUMERIC, exclIncomeSpo28 NUMERIC, exclTaxInc28 NUMERIC, exclTaxSpo28 NUMERIC,
  exclWithInc28 NUMERIC, exclWithSpo28 NUMERIC, exclY65Inc28 NUMERIC, exclY65Spo28 NUMERIC,
  exclTolInc28 NUMERIC, exclTolSpo28 NUMERIC, exclIncomeIncSum NUMERIC, exclIncomeSpoSum NUMERIC,
  exclTaxIncSum NUMERIC, exclTaxSpoSum NUMERIC, exclWithIncSum NUMERIC, exclWithSpoSum NUMERIC,
  exclY65IncSum NUMERIC, exclY65SpoSum NUMERIC, exclTolIncSum NUMERIC, exclTolSpoSum NUMERIC
);
CREATE TABLE IncomeC42Other (
  IncomeInc26 NUMERIC, IncomeSpo26 NUMERIC
);
CREATE TABLE Property_Detail (
  ID INTEGER PRIMARY KEY AUTOINCREMENT, tran_date TEXT, rec_no TEXT, rec_date TEXT, deed_no TEXT,
  deed_pos TEXT, tran_datail TEXT, est_cost NUMERIC, wth_tax NUMERIC, pay_cond_fg BOOLEAN
);

-- Income lines and totals of 40(3)..40(8) under the names the reports and the save file use
CREATE VIEW PND403_DET AS SELECT
  ObjId AS f403_No, CodeInc AS f403_IncCode, TotIncome AS f403_BfInc, TotWth AS f403_BfWth,
  ExpRate AS f403_ExpRate, ExpTrue AS f403_BfExp, IncRate AS f403_RateInc, IncIncome AS f403_Inc,
  IncWth AS f403_Wth, Inc65 AS f403_65Amt, IncTot AS f403_Tot, IncExp AS f403_Exp, IncNet AS f403_Net,
  IncNid AS f403_Nid, SpoRate AS f403_RateIncSpo, SpoIncome AS f403_IncSpo, SpoWth AS f403_WthSpo,
  Spo65 AS f403_65AmtSpo, SpoTot AS f403_TotSpo, SpoExp AS f403_ExpSpo, SpoNet AS f403_NetSpo,
  SpoNid AS f403_NidSpo, ExpChkPer AS f403_PayFlag, ExpChkTru AS f403_PayRate
FROM IncomeObj WHERE CodeInc LIKE '3%';
CREATE VIEW PND404_DET AS SELECT
  ObjId AS f404_No, CodeInc AS f404_IncCode, TotIncome AS f404_BfInc, TotWth AS f404_BfWth,
  ExpRate AS f404_ExpRate, ExpTrue AS f404_BfExp, IncRate AS f404_RateInc, IncIncome AS f404_Inc,
  IncWth AS f404_Wth, Inc65 AS f404_65Amt, IncTot AS f404_Tot, IncExp AS f404_Exp, IncNet AS f404_Net,
  IncNid AS f404_Nid, SpoRate AS f404_RateIncSpo, SpoIncome AS f404_IncSpo, SpoWth AS f404_WthSpo,
  Spo65 AS f404_65AmtSpo, SpoTot AS f404_TotSpo, SpoExp AS f404_ExpSpo, SpoNet AS f404_NetSpo,
  SpoNid AS f404_NidSpo, ExpChkPer AS f404_PayFlag, ExpChkTru AS f404_PayRate
FROM IncomeObj WHERE CodeInc LIKE '4%';
CREATE VIEW PND405_DET AS SELECT
  ObjId AS f405_No, CodeInc AS f405_IncCode, TotIncome AS f405_BfInc, TotWth AS f405_BfWth,
  ExpRate AS f405_ExpRate, ExpTrue AS f405_BfExp, IncRate AS f405_RateInc, IncIncome AS f405_Inc,
  IncWth AS f405_Wth, Inc65 AS f405_65Amt, IncTot AS f405_Tot, IncExp AS f405_Exp, IncNet AS f405_Net,
  IncNid AS f405_Nid, SpoRate AS f405_RateIncSpo, SpoIncome AS f405_IncSpo, SpoWth AS f405_WthSpo,
  Spo65 AS f405_65AmtSpo, SpoTot AS f405_TotSpo, SpoExp AS f405_ExpSpo, SpoNet AS f405_NetSpo,
  SpoNid AS f405_NidSpo, ExpChkPer AS f405_PayFlag, ExpChkTru AS f405_PayRate
FROM IncomeObj WHERE CodeInc LIKE '5%';
CREATE VIEW PND406_DET AS SELECT
  ObjId AS f406_No, CodeInc AS f406_IncCode, TotIncome AS f406_BfInc, TotWth AS f406_BfWth,
  ExpRate AS f406_ExpRate, ExpTrue AS f406_BfExp, IncRate AS f406_RateInc, IncIncome AS f406_Inc,
  IncWth AS f406_Wth, Inc65 AS f406_65Amt, IncTot AS f406_Tot, IncExp AS f406_Exp, IncNet AS f406_Net,
  IncNid AS f406_Nid, SpoRate AS f406_RateIncSpo, SpoIncome AS f406_IncSpo, SpoWth AS f406_WthSpo,
  Spo65 AS f406_65AmtSpo, SpoTot AS f406_TotSpo, SpoExp AS f406_ExpSpo, SpoNet AS f406_NetSpo,
  SpoNid AS f406_NidSpo, ExpChkPer AS f406_PayFlag, ExpChkTru AS f406_PayRate
FROM IncomeObj WHERE CodeInc LIKE '6%';
CREATE VIEW PND407_DET AS SELECT
  ObjId AS f407_No, CodeInc AS f407_IncCode, TotIncome AS f407_BfInc, TotWth AS f407_BfWth,
  ExpRate AS f407_ExpRate, ExpTrue AS f407_BfExp, IncRate AS f407_RateInc, IncIncome AS f407_Inc,
  IncWth AS f407_Wth, Inc65 AS f407_65Amt, IncTot AS f407_Tot, IncExp AS f407_Exp, IncNet AS f407_Net,
  IncNid AS f407_Nid, SpoRate AS f407_RateIncSpo, SpoIncome AS f407_IncSpo, SpoWth AS f407_WthSpo,
  Spo65 AS f407_65AmtSpo, SpoTot AS f407_TotSpo, SpoExp AS f407_ExpSpo, SpoNet AS f407_NetSpo,
  SpoNid AS f407_NidSpo, ExpChkPer AS f407_PayFlag, ExpChkTru AS f407_PayRate
FROM IncomeObj WHERE CodeInc LIKE '7%';
CREATE VIEW PND408_DET AS SELECT
  ObjId AS f408_No, CodeInc AS f408_IncCode, TotIncome AS f408_BfInc, TotWth AS f408_BfWth,
  ExpRate AS f408_ExpRate, ExpTrue AS f408_BfExp, IncRate AS f408_RateInc, IncIncome AS f408_Inc,
  IncWth AS f408_Wth, Inc65 AS f408_65Amt, IncTot AS f408_Tot, IncExp AS f408_Exp, IncNet AS f408_Net,
  IncNid AS f408_Nid, SpoRate AS f408_RateIncSpo, SpoIncome AS f408_IncSpo, SpoWth AS f408_WthSpo,
  Spo65 AS f408_65AmtSpo, SpoTot AS f408_TotSpo, SpoExp AS f408_ExpSpo, SpoNet AS f408_NetSpo,
  SpoNid AS f408_NidSpo, ExpChkPer AS f408_PayFlag, ExpChkTru AS f408_PayRate
FROM IncomeObj WHERE CodeInc LIKE '8%';
-- The number of columns tells the file loader which actual-expense table a _MAS row goes to.
CREATE VIEW PND403_MAS AS SELECT
  t.CodeInc AS f403_No, t.IncNet AS f403_TotNet, t.IncWth AS f403_TotWth, t.SpoNet AS f403_TotNetSpo,
  t.SpoWth AS f403_TotWthSpo, a.IncServ AS f403_ServiceExp, a.IncSaly AS f403_SalaryExp,
  a.IncOther AS f403_ExpOther, a.IncSum AS f403_TotExp, a.SpoServ AS f403_ServiceExpSpo,
  a.SpoSaly AS f403_SalaryExpSpo, a.SpoOther AS f403_ExpOtherSpo, a.SpoSum AS f403_TotExpSpo
FROM IncomeTotal t LEFT JOIN IncomeTrueA a ON a.CodeInc = t.CodeInc WHERE t.CodeInc = 'T300';
CREATE VIEW PND404_MAS AS SELECT
  t.CodeInc AS f404_No, t.IncNet AS f404_TotNet, t.IncWth AS f404_TotWth, t.SpoNet AS f404_TotNetSpo,
  t.SpoWth AS f404_TotWthSpo
FROM IncomeTotal t WHERE t.CodeInc = 'T400';
CREATE VIEW PND405_MAS AS SELECT
  t.CodeInc AS f405_No, t.IncNet AS f405_TotNet, t.IncWth AS f405_TotWth, t.SpoNet AS f405_TotNetSpo,
  t.SpoWth AS f405_TotWthSpo, a.IncServ AS f405_ServiceExp, a.IncSaly AS f405_SalaryExp,
  a.IncOther AS f405_ExpOther, a.IncSum AS f405_TotExp, a.SpoServ AS f405_ServiceExpSpo,
  a.SpoSaly AS f405_SalaryExpSpo, a.SpoOther AS f405_ExpOtherSpo, a.SpoSum AS f405_TotExpSpo
FROM IncomeTotal t LEFT JOIN IncomeTrueA a ON a.CodeInc = t.CodeInc WHERE t.CodeInc = 'T500';
CREATE VIEW PND406_MAS AS SELECT
  t.CodeInc AS f406_No, t.IncNet AS f406_TotNet, t.IncWth AS f406_TotWth, t.SpoNet AS f406_TotNetSpo,
  t.SpoWth AS f406_TotWthSpo, a.IncServ AS f406_ServiceExp, a.IncSaly AS f406_SalaryExp,
  a.IncOther AS f406_ExpOther, a.IncSum AS f406_TotExp, a.SpoServ AS f406_ServiceExpSpo,
  a.SpoSaly AS f406_SalaryExpSpo, a.SpoOther AS f406_ExpOtherSpo, a.SpoSum AS f406_TotExpSpo
FROM IncomeTotal t LEFT JOIN IncomeTrueA a ON a.CodeInc = t.CodeInc WHERE t.CodeInc = 'T600';
CREATE VIEW PND407_MAS AS SELECT
  t.CodeInc AS f407_No, t.IncNet AS f407_TotNet, t.IncWth AS f407_TotWth, t.SpoNet AS f407_TotNetSpo,
  t.SpoWth AS f407_TotWthSpo, a.IncServ AS f407_ServiceExp, a.IncSaly AS f407_SalaryExp,
  a.IncOther AS f407_ExpOther, a.IncSum AS f407_TotExp, a.SpoServ AS f407_ServiceExpSpo,
  a.SpoSaly AS f407_SalaryExpSpo, a.SpoOther AS f407_ExpOtherSpo, a.SpoSum AS f407_TotExpSpo
FROM IncomeTotal t LEFT JOIN IncomeTrueA a ON a.CodeInc = t.CodeInc WHERE t.CodeInc = 'T700';
CREATE VIEW PND408_MAS AS SELECT
  t.CodeInc AS f408_No, t.IncNet AS f408_TotNet, t.IncWth AS f408_TotWth, t.SpoNet AS f408_TotNetSpo,
  t.SpoWth AS f408_TotWthSpo, b.IncA1 AS f408_FstYrProd, b.IncA2 AS f408_BtwYrProd, b.IncAS AS f408_SumExp,
  b.IncA3 AS f408_Balance, b.IncANet AS f408_TotExp, b.IncB1 AS f408_SalaryExp, b.IncB2 AS f408_ExpOther1,
  b.IncB3 AS f408_ExpOther2, b.IncB4 AS f408_ExpOther3, b.IncB5 AS f408_ExpOther4, b.IncBNet AS f408_Net,
  b.IncABS AS f408_NetSum, b.SpoA1 AS f408_FstYrProdSpo, b.SpoA2 AS f408_BtwYrProdSpo,
  b.SpoAS AS f408_SumExpSpo, b.SpoA3 AS f408_BalanceSpo, b.SpoANet AS f408_TotExpSpo,
  b.SpoB1 AS f408_SalaryExpSpo, b.SpoB2 AS f408_ExpOtherSpo1, b.SpoB3 AS f408_ExpOtherSpo2,
  b.SpoB4 AS f408_ExpOtherSpo3, b.SpoB5 AS f408_ExpOtherSpo4, b.SpoBNet AS f408_NetSpo,
  b.SpoABS AS f408_NetSumSpo, b.info2 AS f408_PayDesc1, b.info3 AS f408_PayDesc2, b.info4 AS f408_PayDesc3,
  b.info5 AS f408_PayDesc4
FROM IncomeTotal t LEFT JOIN IncomeTrueB b ON b.CodeInc = t.CodeInc WHERE t.CodeInc = 'T800';

-- Totals for the checks and the tax computation: one row, column total, never NULL.
-- IncomeObj rows 300 and 3000 are the 40(3) group sums and would count their lines twice.
-- Income after expenses of all sections (line 1 of the 90 computation)
CREATE VIEW sum_Person AS SELECT
  (SELECT TOTAL(f4012_TotNet) FROM PND4012) + (SELECT TOTAL(IncNet) FROM IncomeTotal)
  + (SELECT TOTAL(f424_TotNet) FROM PND424) + (SELECT TOTAL(f408RL_NET) FROM LTFRMF)
  + (SELECT TOTAL(InclTolIncSum) FROM IncomeC42) AS total;
CREATE VIEW sum_Wife AS SELECT
  (SELECT TOTAL(f4012_TotNetSpo) FROM PND4012) + (SELECT TOTAL(SpoNet) FROM IncomeTotal)
  + (SELECT TOTAL(f424_TotNetSpo) FROM PND424) + (SELECT TOTAL(f408RL_NETSpo) FROM LTFRMF)
  + (SELECT TOTAL(InclTolSpoSum) FROM IncomeC42) AS total;
-- Retirement savings already given on the 40(1) page (provident fund, GPF, private-teacher fund)
CREATE VIEW sum_except AS SELECT
  (SELECT TOTAL(f401_ExpPvd) + TOTAL(f401_ExpPd1) + TOTAL(f401_ExpPd2) FROM PND4012) AS total;
CREATE VIEW sum_exceptspo AS SELECT
  (SELECT TOTAL(f401_ExpPvdSpo) + TOTAL(f401_ExpPd1Spo) + TOTAL(f401_ExpPd2Spo) FROM PND4012) AS total;
-- Base of the 15% fund limits: income before expenses, without LTF/RMF sales, with the income
-- kept only as a base for buying units (IncomeC42Other)
CREATE VIEW PayPerson15 AS SELECT
  (SELECT TOTAL(f401_Inc) + TOTAL(f402_Inc) FROM PND4012)
  + (SELECT TOTAL(IncIncome) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_TotInc) FROM PND424) + (SELECT TOTAL(InclIncomeIncSum) FROM IncomeC42)
  + (SELECT TOTAL(IncomeInc26) FROM IncomeC42Other) AS total;
CREATE VIEW PayWife15 AS SELECT
  (SELECT TOTAL(f401_IncSpo) + TOTAL(f402_IncSpo) FROM PND4012)
  + (SELECT TOTAL(SpoIncome) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_TotIncSpo) FROM PND424) + (SELECT TOTAL(InclIncomeSpoSum) FROM IncomeC42)
  + (SELECT TOTAL(IncomeSpo26) FROM IncomeC42Other) AS total;
-- All income before expenses; total must stay the first column
CREATE VIEW PayPersonAll AS SELECT
  (SELECT TOTAL(f401_Inc) + TOTAL(f402_Inc) FROM PND4012)
  + (SELECT TOTAL(IncIncome) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_TotInc) FROM PND424) + (SELECT TOTAL(f408R_Inc) + TOTAL(f408L_Inc) FROM LTFRMF)
  + (SELECT TOTAL(InclIncomeIncSum) FROM IncomeC42) AS total;
CREATE VIEW PayWifeAll AS SELECT
  (SELECT TOTAL(f401_IncSpo) + TOTAL(f402_IncSpo) FROM PND4012)
  + (SELECT TOTAL(SpoIncome) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_TotIncSpo) FROM PND424) + (SELECT TOTAL(f408R_IncSpo) + TOTAL(f408L_IncSpo) FROM LTFRMF)
  + (SELECT TOTAL(InclIncomeSpoSum) FROM IncomeC42) AS total;
-- Income of 40(2)..40(8) after the 65+ exemption (base of the 0.5% tax)
CREATE VIEW sum_Person90 AS SELECT
  (SELECT TOTAL(f402_Total) FROM PND4012)
  + (SELECT TOTAL(IncTot) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_Tot) FROM PND424) + (SELECT TOTAL(f408R_Tot) + TOTAL(f408L_Tot) FROM LTFRMF)
  + (SELECT TOTAL(InclTolIncSum) FROM IncomeC42) AS total;
CREATE VIEW sum_Wife90 AS SELECT
  (SELECT TOTAL(f402_TotalSpo) FROM PND4012)
  + (SELECT TOTAL(SpoTot) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_TotSpo) FROM PND424) + (SELECT TOTAL(f408R_TotSpo) + TOTAL(f408L_TotSpo) FROM LTFRMF)
  + (SELECT TOTAL(InclTolSpoSum) FROM IncomeC42) AS total;
-- 65+ exemption already given on all pages (at most 190,000 together)
CREATE VIEW sum_Person65 AS SELECT
  (SELECT TOTAL(f401_65Amt) + TOTAL(f402_65Amt) FROM PND4012)
  + (SELECT TOTAL(Inc65) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_65Amt) FROM PND424) + (SELECT TOTAL(f408R_65Amt) + TOTAL(f408L_65Amt) FROM LTFRMF)
  + (SELECT TOTAL(f409_65Amt) FROM PND409_DET)
  + (SELECT TOTAL(InclY65IncSum) + TOTAL(exclY65IncSum) FROM IncomeC42) AS total;
CREATE VIEW sum_Wife65 AS SELECT
  (SELECT TOTAL(f401_65AmtSpo) + TOTAL(f402_65AmtSpo) FROM PND4012)
  + (SELECT TOTAL(Spo65) FROM IncomeObj WHERE CodeInc NOT IN ('300', '3000'))
  + (SELECT TOTAL(f424_65AmtSpo) FROM PND424) + (SELECT TOTAL(f408R_65AmtSpo) + TOTAL(f408L_65AmtSpo) FROM LTFRMF)
  + (SELECT TOTAL(f409_65AmtSpo) FROM PND409_DET)
  + (SELECT TOTAL(InclY65SpoSum) + TOTAL(exclY65SpoSum) FROM IncomeC42) AS total;
-- 65+ exemption as the salary form (91) prints it: 40(1) and 40(2) only
CREATE VIEW sum_Person65_print AS SELECT
  (SELECT TOTAL(f401_65Amt) + TOTAL(f402_65Amt) FROM PND4012) AS total;
CREATE VIEW sum_Wife65_print AS SELECT
  (SELECT TOTAL(f401_65AmtSpo) + TOTAL(f402_65AmtSpo) FROM PND4012) AS total;
-- Tax withheld at source that the 90 computation credits
CREATE VIEW sum_personwth AS SELECT
  (SELECT TOTAL(f4012_TotWth) FROM PND4012) + (SELECT TOTAL(IncWth) FROM IncomeTotal)
  + (SELECT TOTAL(f424_WthNet) FROM PND424) + (SELECT TOTAL(f408RL_Wth) FROM LTFRMF)
  + (SELECT TOTAL(InclWithIncSum) + TOTAL(exclWithIncSum) FROM IncomeC42) AS total;
CREATE VIEW sum_wifewth AS SELECT
  (SELECT TOTAL(f4012_TotWthSpo) FROM PND4012) + (SELECT TOTAL(SpoWth) FROM IncomeTotal)
  + (SELECT TOTAL(f424_WthNetSpo) FROM PND424) + (SELECT TOTAL(f408RL_WthSpo) FROM LTFRMF)
  + (SELECT TOTAL(InclWithSpoSum) + TOTAL(exclWithSpoSum) FROM IncomeC42) AS total;

-- 40(5)..40(8): actual expenses (CCTV limit), all expenses (debit-card limit) and income
CREATE VIEW SumTrueExp5TO8 AS SELECT
  (SELECT TOTAL(IncSum) FROM IncomeTrueA WHERE CodeInc IN ('T500', 'T600', 'T700'))
  + (SELECT TOTAL(IncABS) FROM IncomeTrueB WHERE CodeInc = 'T800') AS TotExp,
  (SELECT TOTAL(SpoSum) FROM IncomeTrueA WHERE CodeInc IN ('T500', 'T600', 'T700'))
  + (SELECT TOTAL(SpoABS) FROM IncomeTrueB WHERE CodeInc = 'T800') AS TotExpSpo;
CREATE VIEW SumAllExp5TO8 AS SELECT TOTAL(IncExp) AS Exp, TOTAL(SpoExp) AS ExpSpo
  FROM IncomeObj WHERE substr(CodeInc, 1, 1) IN ('5', '6', '7', '8');
CREATE VIEW SumIncome5TO8 AS SELECT TOTAL(IncIncome) AS IncIncome, TOTAL(SpoIncome) AS SpoIncome
  FROM IncomeObj WHERE substr(CodeInc, 1, 1) IN ('5', '6', '7', '8');

-- Dividend sheet lines of the taxpayer (PAY_TYPE 0) and of the spouse (1) for printing
CREATE VIEW StockPrint AS SELECT * FROM PND434_DET WHERE PAY_TYPE = '0';
CREATE VIEW StockPrintSpo AS SELECT * FROM PND434_DET WHERE PAY_TYPE = '1';


-- Messages: {0} is a line break, {1} the owner text the caller passes (Msg.Show).
INSERT INTO message VALUES ('E0001', 'กรุณาเลือกสถานภาพผู้มีเงินได้');
INSERT INTO message VALUES ('E0002', 'กรุณาเลือกสถานภาพบุคคลธรรมดา ว่าเป็นโสด สมรส หรือหม้าย');
INSERT INTO message VALUES ('E0003', 'กรุณาเลือกสถานภาพคู่สมรส');
INSERT INTO message VALUES ('E0013', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของคู่สมรส');
INSERT INTO message VALUES ('E0015', 'กรุณากรอกวัน เดือน ปีเกิดของคู่สมรส');
INSERT INTO message VALUES ('E0016', 'กรุณากรอกคำนำหน้าชื่อของคู่สมรส');
INSERT INTO message VALUES ('E0017', 'กรุณากรอกชื่อของคู่สมรส');
INSERT INTO message VALUES ('E0018', 'กรุณากรอกชื่อสกุลของคู่สมรส');
INSERT INTO message VALUES ('E0019', 'กรุณากรอกเลขที่หนังสือเดินทางหรือใบสำคัญคนต่างด้าวของคู่สมรส');
INSERT INTO message VALUES ('E0020', 'กรุณาเลือกสัญชาติของคู่สมรส');
INSERT INTO message VALUES ('E0021', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้มีเงินได้');
INSERT INTO message VALUES ('E0023', 'กรุณากรอกวัน เดือน ปีเกิดของผู้มีเงินได้');
INSERT INTO message VALUES ('E0027', 'กรุณากรอกจำนวนเงินได้');
INSERT INTO message VALUES ('E0028', 'กรุณาเลือกสัดส่วนเงินได้ของผู้มีเงินได้หรือคู่สมรส');
INSERT INTO message VALUES ('E0033', 'กรุณากรอกชื่อสกุลของผู้มีเงินได้');
INSERT INTO message VALUES ('E0034', 'กรุณากรอกชื่อของผู้มีเงินได้');
INSERT INTO message VALUES ('E0039', 'ปีเกิด{1}ต้องไม่ก่อน พ.ศ. 2400');
INSERT INTO message VALUES ('E0048', 'กรุณาเลือกประเภทเงินได้');
INSERT INTO message VALUES ('E0052', 'เงินได้ที่ได้รับยกเว้นสำหรับผู้มีอายุ 65 ปีขึ้นไป{1} รวมกันทุกประเภทต้องไม่เกิน 190,000 บาท');
INSERT INTO message VALUES ('E0053', 'เงินได้ที่ได้รับยกเว้นสำหรับผู้มีอายุ 65 ปีขึ้นไป{1} ต้องไม่เกินจำนวนเงินได้');
INSERT INTO message VALUES ('E0054', 'กรุณากรอกภาษีเงินได้หัก ณ ที่จ่าย{1} (ถ้าไม่มีให้กรอก 0)');
INSERT INTO message VALUES ('E0055', 'ภาษีเงินได้หัก ณ ที่จ่าย{1} ต้องไม่เกินจำนวนเงินได้');
INSERT INTO message VALUES ('E0056', 'กรุณากรอกเงินได้ตามมาตรา 40(1){1} ก่อน');
INSERT INTO message VALUES ('E0058', 'กรุณากรอกเงินได้ตามมาตรา 40(2){1} ก่อน');
INSERT INTO message VALUES ('E0059', 'ท่านเลือกเงินได้ตามมาตรา 40(3) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0060', 'ท่านเลือกเงินได้ตามมาตรา 40(4) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0061', 'ท่านเลือกเงินได้ตามมาตรา 40(5) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0062', 'ท่านเลือกเงินได้ตามมาตรา 40(6) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0063', 'ท่านเลือกเงินได้ตามมาตรา 40(7) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0064', 'ท่านเลือกเงินได้ตามมาตรา 40(8) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0065', 'ยังไม่ได้กรอกจำนวนเงินให้ครบถ้วน กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0066', 'ยอดรวมค่าใช้จ่ายตามความจำเป็นและสมควร{1} ไม่เท่ากับผลรวมค่าใช้จ่ายตามจริงของแต่ละรายการ');
INSERT INTO message VALUES ('E0067', 'กรุณากรอกรายละเอียดค่าใช้จ่ายตามความจำเป็นและสมควรของเงินได้ตามมาตรา 40(5)');
INSERT INTO message VALUES ('E0068', 'กรุณากรอกรายละเอียดค่าใช้จ่ายตามความจำเป็นและสมควรของเงินได้ตามมาตรา 40(6)');
INSERT INTO message VALUES ('E0069', 'กรุณากรอกรายละเอียดค่าใช้จ่ายตามความจำเป็นและสมควรของเงินได้ตามมาตรา 40(7)');
INSERT INTO message VALUES ('E006A', 'กรุณากรอกรายละเอียดค่าใช้จ่ายตามความจำเป็นและสมควรของเงินได้ตามมาตรา 40(3)');
INSERT INTO message VALUES ('E007', 'วันที่ไม่ถูกต้อง กรุณากรอกในรูปแบบ วว/ดด/ปปปป (พ.ศ.)');
INSERT INTO message VALUES ('E0070', 'กรุณากรอกรายละเอียดค่าใช้จ่ายตามความจำเป็นและสมควรของเงินได้ตามมาตรา 40(8)');
INSERT INTO message VALUES ('E0071', 'กรุณากรอกจำนวนปีที่ถือครองอสังหาริมทรัพย์{1}');
INSERT INTO message VALUES ('E0072', 'จำนวนปีที่ถือครองอสังหาริมทรัพย์ต้องมากกว่าศูนย์');
INSERT INTO message VALUES ('E0073', 'กรุณากรอกต้นทุนของหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF){1}');
INSERT INTO message VALUES ('E0074', 'เงินได้ที่ได้รับยกเว้นรวมกับเงินได้ที่ไม่ได้รับยกเว้นจากการขายหน่วยลงทุน RMF{1} ต้องเท่ากับผลต่างระหว่างราคาขายกับต้นทุน');
INSERT INTO message VALUES ('E0075', 'กรุณากรอกต้นทุนของหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF){1}');
INSERT INTO message VALUES ('E0076', 'เงินได้ที่ได้รับยกเว้นรวมกับเงินได้ที่ไม่ได้รับยกเว้นจากการขายหน่วยลงทุน LTF{1} ต้องเท่ากับผลต่างระหว่างราคาขายกับต้นทุน');
INSERT INTO message VALUES ('E0077', 'ค่าซื้อหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF){1} ต้องไม่น้อยกว่าร้อยละ 3 ของเงินได้ หรือ 5,000 บาท แล้วแต่จำนวนใดจะต่ำกว่า');
INSERT INTO message VALUES ('E0078', 'ยังไม่ได้บันทึกเงินได้จากการขายอสังหาริมทรัพย์ให้ครบถ้วน');
INSERT INTO message VALUES ('E0079', 'กรุณากรอกค่าใช้จ่ายจากการขายอสังหาริมทรัพย์');
INSERT INTO message VALUES ('E0080', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ให้ถูกต้อง');
INSERT INTO message VALUES ('E0081', 'เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ ต้องไม่ซ้ำกับเลขประจำตัวผู้เสียภาษีอากร{1}');
INSERT INTO message VALUES ('E0084', 'เงินสะสมกองทุนสำรองเลี้ยงชีพ กบข. กองทุนสงเคราะห์ครูโรงเรียนเอกชน กองทุนการออมแห่งชาติ เบี้ยประกันชีวิตแบบบำนาญ และค่าซื้อหน่วยลงทุน RMF{1} รวมกันต้องไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0087', 'กรุณาเลือกวิธีหักค่าใช้จ่าย (หักเป็นการเหมา หรือหักตามความจำเป็นและสมควร)');
INSERT INTO message VALUES ('E0089', 'เงินสะสม กบข.{1} ต้องน้อยกว่าเงินได้ตามมาตรา 40(1)');
INSERT INTO message VALUES ('E0090', 'เงินสะสม กบข.{1} ต้องไม่เกินเงินได้ตามมาตรา 40(1) และไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0092', 'เงินสะสมกองทุนสงเคราะห์ครูโรงเรียนเอกชน{1} ต้องน้อยกว่าเงินได้ตามมาตรา 40(1)');
INSERT INTO message VALUES ('E0093', 'เงินสะสมกองทุนสงเคราะห์ครูโรงเรียนเอกชน{1} ต้องไม่เกินเงินได้ตามมาตรา 40(1) และไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0096', 'เงินค่าชดเชยตามกฎหมายแรงงาน{1} ต้องไม่เกินเงินได้ตามมาตรา 40(1) และไม่เกิน 300,000 บาท');
INSERT INTO message VALUES ('E0097', 'กรุณาระบุจำนวนบุตรที่ใช้สิทธิหักลดหย่อน');
INSERT INTO message VALUES ('E0098', 'จำนวนบุตรที่ใช้สิทธิหักลดหย่อนเกินกว่าที่กำหนด');
INSERT INTO message VALUES ('E0099', 'กรุณากรอกเบี้ยประกันชีวิต');
INSERT INTO message VALUES ('E0100', 'เบี้ยประกันชีวิต{1} เกินจำนวนที่หักลดหย่อนได้ (ไม่เกิน 100,000 บาท)');
INSERT INTO message VALUES ('E0101', 'จะหักลดหย่อนเบี้ยประกันชีวิตแบบบำนาญ{1} ได้ เมื่อเบี้ยประกันชีวิตรวมกับเบี้ยประกันสุขภาพครบ 100,000 บาทแล้ว');
INSERT INTO message VALUES ('E0102', 'เบี้ยประกันชีวิตแบบบำนาญ{1} ต้องไม่เกินร้อยละ 15 ของเงินได้ และไม่เกิน 200,000 บาท');
INSERT INTO message VALUES ('E0103', 'กรุณากรอกค่าซื้อหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF)');
INSERT INTO message VALUES ('E0104', 'กรุณากรอกค่าซื้อหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF)');
INSERT INTO message VALUES ('E0105', 'กรุณากรอกดอกเบี้ยเงินกู้ยืมเพื่อซื้อ เช่าซื้อ หรือสร้างอาคารที่อยู่อาศัย');
INSERT INTO message VALUES ('E0106', 'ดอกเบี้ยเงินกู้ยืมเพื่อที่อยู่อาศัย{1} ต้องไม่เกิน 100,000 บาท');
INSERT INTO message VALUES ('E0107', 'กรุณากรอกเงินสมทบกองทุนประกันสังคม');
INSERT INTO message VALUES ('E0108', 'เงินสมทบกองทุนประกันสังคม{1} ต้องไม่เกินร้อยละ 5 ของเงินได้ตามมาตรา 40(1) และไม่เกิน 9,000 บาท');
INSERT INTO message VALUES ('E0115', 'กรุณาเลือกประเภทแบบที่ยื่นเพิ่มเติม (ภ.ง.ด.90 หรือ ภ.ง.ด.91)');
INSERT INTO message VALUES ('E0116', 'กรุณากรอกจำนวนภาษีที่ชำระไว้แล้วตามแบบที่ยื่นก่อน');
INSERT INTO message VALUES ('E0120', 'ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์{1} ต้องไม่เกินร้อยละ 2 ของราคาที่ซื้อ และไม่เกิน 100,000 บาท');
INSERT INTO message VALUES ('E0121', 'กรุณากรอกจำนวนเงิน{1}');
INSERT INTO message VALUES ('E0122', 'ราคาอสังหาริมทรัพย์{1} ต้องไม่เกิน 5,000,000 บาท');
INSERT INTO message VALUES ('E0124', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของบิดาหรือมารดาที่จ่ายเบี้ยประกันสุขภาพ');
INSERT INTO message VALUES ('E0126', 'เงินบริจาคต้องไม่เกินร้อยละ 10 ของเงินได้หลังหักค่าใช้จ่ายและค่าลดหย่อน');
INSERT INTO message VALUES ('E0127', 'ท่านเลือกเงินปันผลตามมาตรา 40(4)(ข) แต่ยังไม่ได้บันทึกจำนวนเงินได้');
INSERT INTO message VALUES ('E0133', 'ยังไม่ได้บันทึกเงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงานให้ครบถ้วน');
INSERT INTO message VALUES ('E0138', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของบิดาหรือมารดาที่ใช้สิทธิหักลดหย่อน');
INSERT INTO message VALUES ('E0139', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดาไม่ถูกต้อง ต้องมี 13 หลัก');
INSERT INTO message VALUES ('E0140', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดา ต้องไม่ซ้ำกับเลขประจำตัวของผู้มีเงินได้');
INSERT INTO message VALUES ('E0141', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดา ต้องไม่ซ้ำกับเลขประจำตัวของคู่สมรส');
INSERT INTO message VALUES ('E0142', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดา{1} ไม่ตรงกันหรือซ้ำกับรายการอื่น กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0145', 'กรุณากรอกจำนวนเบี้ยประกันสุขภาพบิดามารดา{1}');
INSERT INTO message VALUES ('E0147', 'เบี้ยประกันสุขภาพบิดามารดา{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E0155', 'เลขประจำตัวผู้เสียภาษีอากรของบุตรไม่ถูกต้อง');
INSERT INTO message VALUES ('E0164', 'วัน เดือน ปีเกิด{1}ไม่ถูกต้อง');
INSERT INTO message VALUES ('E0168', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดาซ้ำกัน');
INSERT INTO message VALUES ('E0169', 'เลขประจำตัวผู้เสียภาษีอากรของผู้มีเงินได้ต้องไม่ซ้ำกับของคู่สมรส');
INSERT INTO message VALUES ('E0172', 'จำนวนเงินได้{1} ต้องมากกว่าศูนย์');
INSERT INTO message VALUES ('E0173', 'เบี้ยประกันสุขภาพบิดามารดา{1} ต้องมากกว่าศูนย์');
INSERT INTO message VALUES ('E0177', 'เงินสะสมกองทุนสำรองเลี้ยงชีพ{1} ต้องไม่เกินร้อยละ 15 ของเงินได้ตามมาตรา 40(1) และไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0178', 'ค่าซื้อหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF){1} ต้องไม่เกินร้อยละ 15 ของเงินได้ และไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0179', 'ค่าซื้อหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF){1} ต้องไม่เกินร้อยละ 15 ของเงินได้ และไม่เกิน 500,000 บาท');
INSERT INTO message VALUES ('E0180', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากร{1}');
INSERT INTO message VALUES ('E0185', 'กรุณาเลือกสถานะการยื่นแบบ (ยื่นปกติ หรือยื่นเพิ่มเติม)');
INSERT INTO message VALUES ('E0194', 'เงินสมทบกองทุนประกันสังคม{1} ต้องไม่เกิน 5,184 บาท');
INSERT INTO message VALUES ('E0195', 'เงินสมทบกองทุนประกันสังคม{1} ต้องไม่น้อยกว่า 432 บาท');
INSERT INTO message VALUES ('E0199', 'เบี้ยประกันชีวิตของคู่สมรสที่ไม่มีเงินได้ ต้องไม่เกิน 10,000 บาท');
INSERT INTO message VALUES ('E0208', 'กองมรดกที่ยังมิได้แบ่ง ต้องใช้เลขประจำตัวผู้เสียภาษีอากรที่ขึ้นต้นด้วย 0991');
INSERT INTO message VALUES ('E0221', 'เงินสะสมกองทุนการออมแห่งชาติของ{1} ต้องไม่เกินเงินได้');
INSERT INTO message VALUES ('E0239', 'เงินได้ของนักแสดงสาธารณะ ไม่สามารถเลือกสัดส่วนร้อยละ 100 ได้ เนื่องจากได้เลือกวิธีหักค่าใช้จ่ายไว้แล้ว');
INSERT INTO message VALUES ('E0250', 'ไม่พบจำนวนเงินได้{1} กรุณาบันทึกเงินได้ก่อน');
INSERT INTO message VALUES ('E0253', 'เลขประจำตัวผู้เสียภาษีอากร{1} ต้องมี 13 หลัก');
INSERT INTO message VALUES ('E0254', 'เลขประจำตัวผู้เสียภาษีอากร{1} ไม่ถูกต้อง');
INSERT INTO message VALUES ('E0299', 'เลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ไม่ถูกต้อง หรือซ้ำกับเลขประจำตัวผู้เสียภาษีอากร{1}');
INSERT INTO message VALUES ('E0300', 'เลขประจำตัวผู้เสียภาษีอากร{1} ไม่ถูกต้อง กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0303', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(3){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0304', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(4){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0305', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(5){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0306', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(6){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0307', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(7){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0308', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของผู้จ่ายเงินได้ตามมาตรา 40(8){1} ให้ถูกต้อง');
INSERT INTO message VALUES ('E0310', 'กรุณากรอกเงินบริจาคสนับสนุนการศึกษาหรือการกีฬา');
INSERT INTO message VALUES ('E0311', 'กรุณากรอกจำนวนเงินบริจาค');
INSERT INTO message VALUES ('E0312', 'กรุณากรอกราคาอสังหาริมทรัพย์{1}');
INSERT INTO message VALUES ('E0313', 'เลขประจำตัวผู้เสียภาษีอากรนี้ไม่ใช่ของบุคคลธรรมดา กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0315', 'ต้องการออกจากโปรแกรมหรือไม่');
INSERT INTO message VALUES ('E0316', 'ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์{1} ต้องมากกว่าศูนย์');
INSERT INTO message VALUES ('E0317', 'กรุณากรอกภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์{1}');
INSERT INTO message VALUES ('E0325', 'ค่าลดหย่อนส่วนตัวต้องเป็น 60,000 บาท หรือ 120,000 บาท');
INSERT INTO message VALUES ('E0326', 'ท่านเลือกเงินค่าขายหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF) แต่ยังไม่ได้บันทึกจำนวนเงิน');
INSERT INTO message VALUES ('E0327', 'ท่านเลือกเงินค่าขายหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF) แต่ยังไม่ได้บันทึกจำนวนเงิน');
INSERT INTO message VALUES ('E0333', 'กรุณาเลือกสัดส่วนเงินได้ของผู้มีเงินได้หรือคู่สมรส');
INSERT INTO message VALUES ('E03331', 'ท่านเลือกเงินได้ตามมาตรา 40(1) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03332', 'ท่านเลือกเงินได้ตามมาตรา 40(2) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03333', 'ท่านเลือกเงินได้ตามมาตรา 40(3) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03334', 'ท่านเลือกเงินได้ตามมาตรา 40(4) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03335', 'ท่านเลือกเงินได้ตามมาตรา 40(5) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03336', 'ท่านเลือกเงินได้ตามมาตรา 40(6) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03337', 'ท่านเลือกเงินได้ตามมาตรา 40(7) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03338', 'ท่านเลือกเงินได้ตามมาตรา 40(8) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03339', 'ท่านเลือกเงินค่าขายหน่วยลงทุนในกองทุนรวมเพื่อการเลี้ยงชีพ (RMF) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E03340', 'ท่านเลือกเงินค่าขายหน่วยลงทุนในกองทุนรวมหุ้นระยะยาว (LTF) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E0337', 'จำนวนเงินต้องมากกว่าศูนย์ หากไม่มีให้เว้นว่างไว้');
INSERT INTO message VALUES ('E0339', 'คู่สมรสไม่มีเงินได้ที่นำมารวมคำนวณภาษี กรุณาตรวจสอบสถานะการยื่นแบบของคู่สมรส');
INSERT INTO message VALUES ('E0342', 'ค่าการเดินทางท่องเที่ยวภายในประเทศ{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E0343', 'กรุณากรอกค่าการเดินทางท่องเที่ยวภายในประเทศ');
INSERT INTO message VALUES ('E0404', 'กรุณาเลือกสถานะการยื่นแบบของคู่สมรส');
INSERT INTO message VALUES ('E0507', 'จำนวนรายการเงินได้ครบตามที่กำหนดแล้ว ไม่สามารถเพิ่มรายการได้อีก');
INSERT INTO message VALUES ('E0513', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของกองทุนรวมเพื่อการเลี้ยงชีพ (RMF) ที่หักภาษีไว้');
INSERT INTO message VALUES ('E0514', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของกองทุนรวมหุ้นระยะยาว (LTF) ที่หักภาษีไว้');
INSERT INTO message VALUES ('E0523', 'เงินได้ตามมาตรา 40(3) ที่รวมคำนวณค่าใช้จ่าย ต้องเลือกวิธีหักค่าใช้จ่ายแบบเดียวกันทุกรายการ');
INSERT INTO message VALUES ('E0529', 'เงินได้ค่าแห่งกู๊ดวิลล์ ไม่สามารถเลือกสัดส่วนร้อยละ 100 ได้ เนื่องจากได้เลือกวิธีหักค่าใช้จ่ายไว้แล้ว');
INSERT INTO message VALUES ('E0531', 'กรุณากรอกจำนวนเงินของเงินได้อื่นที่ระบุไว้{1}');
INSERT INTO message VALUES ('E0532', 'ท่านเลือกเงินปันผลตามมาตรา 40(4)(ข) แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E0537', 'คู่สมรสมีเงินได้ตามมาตรา 40(1) กรุณาเลือกและบันทึกเงินได้ตามมาตรา 40(1) ของคู่สมรส');
INSERT INTO message VALUES ('E0538', 'เงินได้ประเภทนี้เลือกได้ไม่เกินจำนวนที่กำหนด');
INSERT INTO message VALUES ('E0539', 'คู่สมรสมีเงินได้ตามมาตรา 40(2) ถึง 40(8) กรุณาเลือกเงินได้ของคู่สมรสอย่างน้อย 1 ประเภท');
INSERT INTO message VALUES ('E0541', 'คู่สมรสไม่มีเงินได้ตามมาตรา 40(2) ถึง 40(8) ที่นำมารวมคำนวณภาษี กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0542', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของบิดาหรือมารดาของคู่สมรส ก่อนกรอกจำนวนเงิน');
INSERT INTO message VALUES ('E0543', 'กรุณากรอกเลขประจำตัวผู้เสียภาษีอากรของบิดาหรือมารดาของผู้มีเงินได้ ก่อนกรอกจำนวนเงิน');
INSERT INTO message VALUES ('E0545', 'ผู้มีเงินได้ไม่มีเงินได้ที่ต้องนำมาคำนวณภาษี จึงไม่สามารถใช้สิทธิหักลดหย่อนได้');
INSERT INTO message VALUES ('E0548', 'จำนวนเงินต้องไม่เกิน 3,000,000,000 บาท');
INSERT INTO message VALUES ('E0550', 'จำนวนเงินเกินกว่าที่กำหนด กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E0601', 'กรณีมีเงินได้ที่นายจ้างจ่ายให้ครั้งเดียวเพราะเหตุออกจากงาน ต้องบันทึกเงินได้ตามมาตรา 40(1){1}ด้วย');
INSERT INTO message VALUES ('E0602', 'ท่านเลือกเงินได้จากการให้หรือการรับ แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E0603', 'ท่านเลือกเงินได้ที่นำมาเป็นฐานคำนวณซื้อหน่วยลงทุน แต่ยังไม่ได้บันทึกข้อมูลให้ครบถ้วน');
INSERT INTO message VALUES ('E1043', 'เลขประจำตัวผู้เสียภาษีอากรของบุตรซ้ำกัน');
INSERT INTO message VALUES ('E1044', 'เลขประจำตัวผู้เสียภาษีอากรของบุตร ต้องไม่ซ้ำกับของผู้มีเงินได้หรือคู่สมรส');
INSERT INTO message VALUES ('E1045', 'เลขประจำตัวผู้เสียภาษีอากรของบุตร{1} ซ้ำกับเลขประจำตัวของบิดามารดาที่ใช้สิทธิหักลดหย่อน');
INSERT INTO message VALUES ('E1046', 'เลขประจำตัวผู้เสียภาษีอากรของบิดามารดา{1} ซ้ำกับเลขประจำตัวของบุตร');
INSERT INTO message VALUES ('E1052', 'ข้อมูลการหักลดหย่อนบุตรไม่ถูกต้อง กรุณาตรวจสอบ');
INSERT INTO message VALUES ('E1056', 'กรุณากรอกเงินสดหรือเงินฝากธนาคารยกมา');
INSERT INTO message VALUES ('E1057', 'กรุณากรอกรายรับทั้งสิ้น');
INSERT INTO message VALUES ('E1058', 'กรุณากรอกจำนวนเงินกำไรที่แบ่งให้ผู้เป็นหุ้นส่วนหรือสมาชิก');
INSERT INTO message VALUES ('E1059', 'กรุณากรอกรายจ่ายทั้งสิ้น');
INSERT INTO message VALUES ('E1060', 'กรุณากรอกชื่อธนาคาร');
INSERT INTO message VALUES ('E1061', 'กรุณากรอกชื่อสาขาธนาคาร');
INSERT INTO message VALUES ('E1062', 'กรุณากรอกชื่อบัญชีเงินฝาก');
INSERT INTO message VALUES ('E1063', 'กรุณากรอกเลขที่บัญชีเงินฝาก');
INSERT INTO message VALUES ('E1064', 'เงินสดต้องไม่เกินยอดเงินคงเหลือยกไป');
INSERT INTO message VALUES ('E1065', 'กรุณากรอกชื่อผู้จัดการหรือผู้มีอำนาจลงนาม');
INSERT INTO message VALUES ('E1067', 'จำนวนเงินต้องไม่เกิน 3,000,000,000 บาท');
INSERT INTO message VALUES ('E1070', 'กรุณากรอกเงินสดหรือเงินฝากธนาคารคงเหลือยกไป');
INSERT INTO message VALUES ('E1071', 'ราคาอสังหาริมทรัพย์{1} ต้องไม่เกิน 3,000,000 บาท');
INSERT INTO message VALUES ('E1072', 'กรุณากรอกราคาอสังหาริมทรัพย์ที่ซื้อ');
INSERT INTO message VALUES ('E1073', 'กรุณากรอกจำนวนเงินที่ใช้สิทธิหักลดหย่อนค่าซื้ออสังหาริมทรัพย์{1}');
INSERT INTO message VALUES ('E1074', 'จำนวนเงิน{1} ต้องมากกว่าศูนย์');
INSERT INTO message VALUES ('E1076', 'ค่าซื้ออสังหาริมทรัพย์ที่หักลดหย่อน{1} ต้องไม่เกินร้อยละ 4 ของราคาที่ซื้อ และไม่เกิน 120,000 บาท');
INSERT INTO message VALUES ('E1087', 'ภาษีเงินได้ที่ได้รับยกเว้นจากการซื้ออสังหาริมทรัพย์ และเงินได้ที่จ่ายเพื่อซื้ออสังหาริมทรัพย์ เลือกใช้สิทธิได้เพียงรายการเดียว');
INSERT INTO message VALUES ('E1090', 'กรุณากรอกค่าใช้จ่ายกินเที่ยวช่วงสงกรานต์');
INSERT INTO message VALUES ('E1091', 'ค่าใช้จ่ายกินเที่ยวช่วงสงกรานต์{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E1092', 'กรุณากรอกเงินสะสมกองทุนการออมแห่งชาติ');
INSERT INTO message VALUES ('E1093', 'เงินสะสมกองทุนการออมแห่งชาติ{1} เกินจำนวนที่กำหนด');
INSERT INTO message VALUES ('E1095', 'กรุณากรอกค่าซื้อสินค้า OTOP');
INSERT INTO message VALUES ('E1096', 'ค่าซื้อสินค้า OTOP{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E1097', 'กรุณากรอกค่าท่องเที่ยวเดือนธันวาคม 2559');
INSERT INTO message VALUES ('E1098', 'ค่าท่องเที่ยวเดือนธันวาคม 2559{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E1099', 'กรุณากรอกค่าซื้อสินค้าหรือบริการในประเทศ');
INSERT INTO message VALUES ('E1100', 'ค่าซื้อสินค้าหรือบริการในประเทศ{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E1103', 'กรุณากรอกค่าซ่อมบ้านจากอุทกภัย');
INSERT INTO message VALUES ('E1104', 'กรุณากรอกค่าซ่อมรถจากอุทกภัย');
INSERT INTO message VALUES ('E1105', 'ค่าซ่อมบ้านจากอุทกภัย{1} ต้องไม่เกิน 200,000 บาท');
INSERT INTO message VALUES ('E1106', 'ค่าซ่อมรถจากอุทกภัย{1} ต้องไม่เกิน 60,000 บาท');
INSERT INTO message VALUES ('E1107', 'เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัยต้องไม่เกิน 3,000,000,000 บาท');
INSERT INTO message VALUES ('E1113', 'กรุณากรอกเบี้ยประกันสุขภาพ');
INSERT INTO message VALUES ('E1114', 'เบี้ยประกันสุขภาพ{1} ต้องไม่เกิน 15,000 บาท');
INSERT INTO message VALUES ('E1115', 'เบี้ยประกันชีวิตรวมกับเบี้ยประกันสุขภาพ{1} ต้องไม่เกิน 100,000 บาท');
INSERT INTO message VALUES ('E1116', 'กรุณากรอกค่าซื้อและติดตั้งระบบกล้องวงจรปิด (CCTV)');
INSERT INTO message VALUES ('E1117', 'ค่าซื้อและติดตั้งระบบกล้องวงจรปิด (CCTV){1} หักได้เฉพาะผู้ที่หักค่าใช้จ่ายตามความจำเป็นและสมควร และต้องไม่เกินค่าใช้จ่ายนั้น');
INSERT INTO message VALUES ('E1120', 'กรุณากรอกเงินสมทบกองทุนประกันสังคมของคู่สมรสที่ไม่มีเงินได้');
INSERT INTO message VALUES ('E1122', 'ค่าใช้จ่ายของคู่สมรสต้องไม่เกินร้อยละ 50 ของเงินได้ และไม่เกิน 100,000 บาท');
INSERT INTO message VALUES ('E1124', 'ค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต{1} ต้องไม่เกินค่าใช้จ่ายของเงินได้ตามมาตรา 40(5) ถึง 40(8)');
INSERT INTO message VALUES ('E1125', 'กรุณากรอกค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต');
INSERT INTO message VALUES ('E1127', 'กรุณากรอกวันที่โอนอสังหาริมทรัพย์');
INSERT INTO message VALUES ('E1128', 'กรุณากรอกเลขที่ใบเสร็จรับเงิน');
INSERT INTO message VALUES ('E1129', 'กรุณากรอกวันที่ในใบเสร็จรับเงิน');
INSERT INTO message VALUES ('E1130', 'กรุณากรอกเลขที่โฉนดหรือหนังสือแสดงสิทธิ');
INSERT INTO message VALUES ('E1131', 'กรุณากรอกที่ตั้งของอสังหาริมทรัพย์');
INSERT INTO message VALUES ('E1132', 'กรุณากรอกราคาประเมินทุนทรัพย์');
INSERT INTO message VALUES ('E1133', 'กรุณากรอกภาษีเงินได้หัก ณ ที่จ่าย');
INSERT INTO message VALUES ('E1135', 'ภาษีหัก ณ ที่จ่ายจากการรับโอนอสังหาริมทรัพย์ทุกรายการรวมกัน ต้องไม่เกินภาษีเงินได้หัก ณ ที่จ่ายที่กรอกไว้');
INSERT INTO message VALUES ('E1136', 'กรุณาเลือกว่ามีค่าตอบแทน หรือไม่มีค่าตอบแทน');
INSERT INTO message VALUES ('E1137', 'วันที่ไม่ถูกต้อง ต้องเป็นวันที่ในปีภาษี 2560');
INSERT INTO message VALUES ('E1141', 'กรุณากรอกเบี้ยประกันชีวิตแบบบำนาญ');
INSERT INTO message VALUES ('E1143', 'ค่าซื้อและติดตั้งระบบกล้องวงจรปิด (CCTV){1} ต้องไม่เกิน 3,000,000,000 บาท');
INSERT INTO message VALUES ('E1145', 'ค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต{1} ต้องไม่เกิน 3,000,000,000 บาท');
INSERT INTO message VALUES ('I0001', 'บันทึกข้อมูลลงแฟ้มเรียบร้อยแล้ว');
INSERT INTO message VALUES ('I0003', 'ค่าใช้จ่ายที่กรอกมากกว่าจำนวนเงินได้ กรุณาตรวจสอบ');
INSERT INTO message VALUES ('I0005', 'ท่านกรอกเงินได้ที่ได้รับยกเว้นมากกว่า 1 รายการ กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('I0011', 'เงินได้ที่ได้รับยกเว้นสำหรับผู้มีอายุ 65 ปีขึ้นไปของ{1} ยังใช้สิทธิไม่ครบ 190,000 บาท');
INSERT INTO message VALUES ('I0014', 'การหักลดหย่อนอุปการะเลี้ยงดูบิดามารดา บิดามารดาต้องมีอายุตั้งแต่ 60 ปีขึ้นไป และมีเงินได้ไม่เกิน 30,000 บาท');
INSERT INTO message VALUES ('W0001', 'ต้องการล้างข้อมูลเงินได้ตามมาตรา 40(1) และ 40(2) หรือไม่{0}กด OK เพื่อล้างข้อมูล หรือ Cancel เพื่อยกเลิก');
INSERT INTO message VALUES ('W0002', 'การเปลี่ยนสถานภาพผู้มีเงินได้ จะทำให้ข้อมูลเงินได้ที่บันทึกไว้ถูกลบทั้งหมด ต้องการเปลี่ยนหรือไม่');
INSERT INTO message VALUES ('W0003', 'เงินได้ที่ได้รับยกเว้นสำหรับผู้มีอายุ 65 ปีขึ้นไป{1} ยังใช้สิทธิไม่ครบ 190,000 บาท');
INSERT INTO message VALUES ('W0007', 'ต้องการเริ่มบันทึกข้อมูลใหม่ทั้งหมดหรือไม่{0}ข้อมูลที่บันทึกไว้จะถูกลบ');
INSERT INTO message VALUES ('W0010', 'ต้องการล้างข้อมูลในหน้านี้หรือไม่{0}ข้อมูลที่บันทึกไว้ในหน้าถัดไปจะถูกลบด้วย');
INSERT INTO message VALUES ('W0012', 'ท่านเลือกใช้สิทธิผู้มีอายุ 65 ปีขึ้นไป แต่ยังไม่ได้กรอกเงินได้ที่ได้รับยกเว้นของ{1}{0}กด OK เพื่อกลับไปกรอก หรือ Cancel เพื่อทำรายการต่อ');
INSERT INTO message VALUES ('W0016', 'การเปลี่ยนแปลงข้อมูลในหน้านี้ จะทำให้ข้อมูลที่บันทึกไว้ในหน้าอื่นถูกลบ ต้องการเปลี่ยนหรือไม่');
INSERT INTO message VALUES ('W0017', 'ภาษีที่ขอยกเว้น{1} น้อยกว่าสิทธิที่ได้รับ{0}กด OK เพื่อแก้ไข หรือ Cancel เพื่อใช้จำนวนนี้');
INSERT INTO message VALUES ('W0022', 'กรุณาตรวจสอบเลขประจำตัวผู้เสียภาษีอากรของผู้มีเงินได้{1}ให้ถูกต้อง{0}เมื่อกด OK แล้วจะแก้ไขเลขประจำตัวไม่ได้');
INSERT INTO message VALUES ('W0025', 'ต้องการล้างข้อมูลในหน้านี้หรือไม่');
INSERT INTO message VALUES ('W0028', 'ต้องการลบรายการนี้หรือไม่');
INSERT INTO message VALUES ('W0031', 'เงินสะสมกองทุนสำรองเลี้ยงชีพ{1} ส่วนที่ไม่เกิน 10,000 บาท ให้ใช้สิทธิหักลดหย่อน ส่วนที่เกิน 10,000 บาท เป็นเงินได้ที่ได้รับยกเว้น');
INSERT INTO message VALUES ('W0033', 'ต้องการล้างข้อมูลค่าลดหย่อนหรือไม่');
INSERT INTO message VALUES ('W0034', 'ต้องการล้างข้อมูลการคำนวณภาษีหรือไม่');
INSERT INTO message VALUES ('W0035', 'การเปลี่ยนสถานะการยื่นแบบของคู่สมรส จะทำให้ข้อมูลเงินได้ที่บันทึกไว้ถูกลบทั้งหมด ต้องการเปลี่ยนหรือไม่');
INSERT INTO message VALUES ('W0036', 'เงินได้ตามมาตรา 40(1) ของ{1} เป็นศูนย์{0}กด OK เพื่อยืนยัน หรือ Cancel เพื่อแก้ไข');
INSERT INTO message VALUES ('W0037', 'จำนวนเงินตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W0038', 'จำนวนเงินตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W0039', 'ราคาขายหน่วยลงทุน RMF{1} ต่ำกว่าต้นทุน จึงไม่มีเงินได้ที่ต้องเสียภาษี');
INSERT INTO message VALUES ('W0040', 'ราคาขายหน่วยลงทุน LTF{1} ต่ำกว่าต้นทุน จึงไม่มีเงินได้ที่ต้องเสียภาษี');
INSERT INTO message VALUES ('W1066', 'จำนวนเงินตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W1075', 'ค่าซื้ออสังหาริมทรัพย์ที่หักลดหย่อนของ{1} น้อยกว่าสิทธิที่ได้รับ{0}กด OK เพื่อแก้ไข หรือ Cancel เพื่อใช้จำนวนนี้');
INSERT INTO message VALUES ('W1089', 'การหักลดหย่อนบุตร กรุณาตรวจสอบจำนวนบุตรและเลขประจำตัวผู้เสียภาษีอากรของบุตรให้ถูกต้อง');
INSERT INTO message VALUES ('W1112', 'เงินบริจาคเพื่อช่วยเหลือผู้ประสบอุทกภัยตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W1138', 'ต้องการลบรายการโอนอสังหาริมทรัพย์นี้หรือไม่');
INSERT INTO message VALUES ('W1139', 'ท่านมีเงินได้จากการรับโอนอสังหาริมทรัพย์ กรุณาบันทึกรายละเอียดการโอน');
INSERT INTO message VALUES ('W1140', 'ต้องการลบรายละเอียดการโอนอสังหาริมทรัพย์ทั้งหมดหรือไม่');
INSERT INTO message VALUES ('W1142', 'ค่าซื้อและติดตั้งระบบกล้องวงจรปิด (CCTV){1} ตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W1144', 'ค่าธรรมเนียมจากการรับชำระเงินด้วยบัตรเดบิต{1} ตั้งแต่ 1,000,000,000 บาทขึ้นไป กรุณาตรวจสอบความถูกต้อง');
INSERT INTO message VALUES ('W1146', 'กรณีคู่สมรสแยกยื่นแบบเฉพาะเงินได้ตามมาตรา 40(1) เงินได้ประเภทอื่นของคู่สมรสต้องนำมารวมคำนวณภาษีกับผู้มีเงินได้');
INSERT INTO message VALUES ('W1148', 'กรณีคู่สมรสแยกยื่นแบบเฉพาะเงินได้ตามมาตรา 40(1) ให้กรอกค่าใช้จ่ายของคู่สมรสตามที่ยังไม่ได้ใช้สิทธิ');

-- Income types: code, desc, PerExp, maxExp, perInput, expFlag, trueFlag, group, pageFlag,
-- maxchoose, ecode, MaxObj, P100Flag, incActive. Deemed-expense rates of tax year 2560.
-- 300 and 3000 are the 40(3) sum rows the page makes itself; they are not choices here.
INSERT INTO exprate VALUES ('301', 'ค่าแห่งกู๊ดวิลล์', 50, 100000, 0, 0, 0, NULL, NULL, NULL, 'E0507', 1, NULL, 'Y');
INSERT INTO exprate VALUES ('3001', 'ค่าแห่งลิขสิทธิ์', 50, 100000, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('3002', 'ค่าแห่งสิทธิอย่างอื่น', 50, 100000, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('3003', 'เงินปีที่ได้รับตามพินัยกรรม นิติกรรมอย่างอื่น หรือคำพิพากษาของศาล', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('401', 'ดอกเบี้ยพันธบัตร ดอกเบี้ยเงินฝาก ดอกเบี้ยหุ้นกู้ ตั๋วเงิน และเงินกู้ยืม', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('403', 'เงินโบนัสที่จ่ายแก่ผู้ถือหุ้นหรือผู้เป็นหุ้นส่วน', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('404', 'เงินลดทุนเฉพาะส่วนที่ไม่เกินกำไรและเงินที่กันไว้รวมกัน', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('405', 'เงินเพิ่มทุนซึ่งตัดจากกำไรที่ได้มาหรือเงินที่กันไว้', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('406', 'ผลประโยชน์จากการที่บริษัทหรือห้างหุ้นส่วนนิติบุคคลควบเข้ากัน รับช่วงกัน หรือเลิกกัน', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('407', 'ผลประโยชน์จากการโอนหุ้น หุ้นกู้ พันธบัตร หรือตั๋วเงิน ส่วนที่เกินกว่าที่ลงทุน', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('422', 'เงินปันผลหรือเงินส่วนแบ่งกำไรจากกองทุนรวม', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('423', 'เงินปันผลหรือเงินส่วนแบ่งกำไรที่ไม่มีสิทธิได้รับเครดิตภาษี', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('511', 'ค่าเช่าบ้าน โรงเรือน สิ่งปลูกสร้าง หรือแพ', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('512', 'ค่าเช่ายานพาหนะ', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('521', 'ค่าเช่าที่ดินที่ใช้ในการเกษตรกรรม', 20, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('522', 'ค่าเช่าที่ดินที่มิได้ใช้ในการเกษตรกรรม', 15, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('531', 'ค่าเช่าทรัพย์สินอื่น', 10, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('540', 'เงินได้จากการผิดสัญญาเช่าซื้อ หรือผิดสัญญาซื้อขายเงินผ่อน', 20, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('602', 'การประกอบโรคศิลปะ', 60, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('611', 'วิชากฎหมาย', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('612', 'วิชาวิศวกรรม', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('613', 'วิชาสถาปัตยกรรม', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('614', 'วิชาการบัญชี', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('615', 'วิชาประณีตศิลปกรรม', 30, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, '1', 'Y');
INSERT INTO exprate VALUES ('700', 'การรับเหมาที่ผู้รับเหมาต้องลงทุนด้วยการจัดหาสัมภาระในส่วนสำคัญนอกจากเครื่องมือ', 60, 0, 0, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('801', 'การขายที่ดินเงินผ่อนหรือให้เช่าซื้อที่ดิน', 85, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('802', 'การเก็บค่าต๋งหรือค่าเกมจากการพนัน การแข่งขัน หรือการเล่นต่าง ๆ', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('803', 'การถ่าย ล้าง อัด ขยายรูป หรือภาพยนตร์ รวมทั้งการขายส่วนประกอบ', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('804', 'การทำกิจการคานเรือ อู่เรือ หรือซ่อมเรือที่มิใช่ซ่อมเครื่องจักรเครื่องยนต์', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('805', 'การทำรองเท้าและเครื่องหนัง', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('806', 'การตัด เย็บ ถัก ปักเสื้อผ้าหรือสิ่งอื่น ๆ รวมทั้งการขายส่วนประกอบ', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('807', 'การทำ ตกแต่ง หรือซ่อมแซมเครื่องเรือน รวมทั้งการขายส่วนประกอบ', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('808', 'การทำกิจการโรงแรมหรือภัตตาคาร หรือการปรุงอาหารหรือเครื่องดื่มจำหน่าย', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('809', 'การดัด ตัด แต่งผม หรือตกแต่งร่างกาย', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('810', 'การทำสบู่ แชมพู หรือเครื่องสำอาง', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('811', 'การทำวัตถุแห่งศิลปกรรม', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('812', 'การรับสินไถ่ทรัพย์สินที่ขายฝาก หรือการได้กรรมสิทธิ์โดยเด็ดขาดจากการขายฝาก', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('813', 'การทำเหมืองแร่', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('816', 'การขายของซึ่งผู้ขายมิได้เป็นผู้ผลิต', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('817', 'การรับซื้อของป่า', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('818', 'การทำกิจการสถานพยาบาลเฉพาะที่มีเตียงรับผู้ป่วยค้างคืน', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('819', 'การทำน้ำแข็ง', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('820', 'การฆ่าสัตว์จำหน่าย รวมทั้งการขายวัตถุพลอยได้', 70, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('821', 'การเลี้ยงสัตว์ รวมทั้งการขายวัตถุพลอยได้', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('822', 'การจับสัตว์น้ำ', 80, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('824', 'การขนส่งหรือรับจ้างด้วยยานพาหนะ', 75, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('825', 'การขายพืชผลทางเกษตรกรรม', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('840', 'เงินได้ประเภทอื่นตามมาตรา 40(8) (หักค่าใช้จ่ายตามความจำเป็นและสมควร)', 0, 0, 1, 0, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('841', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางมรดกหรือโดยเสน่หา', 50, 0, 1, 1, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_1', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 1 ปี', 92, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_2', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 2 ปี', 84, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_3', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 3 ปี', 77, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_4', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 4 ปี', 71, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_5', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 5 ปี', 65, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_6', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 6 ปี', 60, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_7', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 7 ปี', 55, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('842_8', 'การขายอสังหาริมทรัพย์ที่ได้มาโดยทางอื่น ถือครอง 8 ปีขึ้นไป', 50, 0, 1, 1, 1, NULL, NULL, NULL, NULL, 0, NULL, 'Y');
INSERT INTO exprate VALUES ('843', 'การแสดงของนักแสดงสาธารณะ', 60, 600000, 0, 1, 1, NULL, NULL, NULL, 'E0507', 1, '1', 'Y');
INSERT INTO exprate VALUES ('846', 'เงินได้ตามมาตรา 40(8) ที่ไม่มีสิทธิหักค่าใช้จ่าย เช่น รางวัลจากการประกวดหรือแข่งขัน', 0, 0, 0, 0, 0, NULL, NULL, NULL, NULL, 0, NULL, 'Y');

-- Nationalities of an alien spouse: code, nation (combo text), thai_name, formal
INSERT INTO country VALUES ('US', 'อเมริกัน', 'สหรัฐอเมริกา', 'สหรัฐอเมริกา');
INSERT INTO country VALUES ('GB', 'อังกฤษ', 'สหราชอาณาจักร', 'สหราชอาณาจักรบริเตนใหญ่และไอร์แลนด์เหนือ');
INSERT INTO country VALUES ('FR', 'ฝรั่งเศส', 'ฝรั่งเศส', 'สาธารณรัฐฝรั่งเศส');
INSERT INTO country VALUES ('DE', 'เยอรมัน', 'เยอรมนี', 'สหพันธ์สาธารณรัฐเยอรมนี');
INSERT INTO country VALUES ('IT', 'อิตาลี', 'อิตาลี', 'สาธารณรัฐอิตาลี');
INSERT INTO country VALUES ('ES', 'สเปน', 'สเปน', 'ราชอาณาจักรสเปน');
INSERT INTO country VALUES ('NL', 'ดัตช์', 'เนเธอร์แลนด์', 'ราชอาณาจักรเนเธอร์แลนด์');
INSERT INTO country VALUES ('BE', 'เบลเยียม', 'เบลเยียม', 'ราชอาณาจักรเบลเยียม');
INSERT INTO country VALUES ('CH', 'สวิส', 'สวิตเซอร์แลนด์', 'สมาพันธรัฐสวิส');
INSERT INTO country VALUES ('AT', 'ออสเตรีย', 'ออสเตรีย', 'สาธารณรัฐออสเตรีย');
INSERT INTO country VALUES ('SE', 'สวีเดน', 'สวีเดน', 'ราชอาณาจักรสวีเดน');
INSERT INTO country VALUES ('NO', 'นอร์เวย์', 'นอร์เวย์', 'ราชอาณาจักรนอร์เวย์');
INSERT INTO country VALUES ('DK', 'เดนมาร์ก', 'เดนมาร์ก', 'ราชอาณาจักรเดนมาร์ก');
INSERT INTO country VALUES ('FI', 'ฟินแลนด์', 'ฟินแลนด์', 'สาธารณรัฐฟินแลนด์');
INSERT INTO country VALUES ('IE', 'ไอริช', 'ไอร์แลนด์', 'ไอร์แลนด์');
INSERT INTO country VALUES ('RU', 'รัสเซีย', 'รัสเซีย', 'สหพันธรัฐรัสเซีย');
INSERT INTO country VALUES ('CA', 'แคนาดา', 'แคนาดา', 'แคนาดา');
INSERT INTO country VALUES ('AU', 'ออสเตรเลีย', 'ออสเตรเลีย', 'เครือรัฐออสเตรเลีย');
INSERT INTO country VALUES ('NZ', 'นิวซีแลนด์', 'นิวซีแลนด์', 'นิวซีแลนด์');
INSERT INTO country VALUES ('JP', 'ญี่ปุ่น', 'ญี่ปุ่น', 'ญี่ปุ่น');
INSERT INTO country VALUES ('CN', 'จีน', 'จีน', 'สาธารณรัฐประชาชนจีน');
INSERT INTO country VALUES ('TW', 'ไต้หวัน', 'ไต้หวัน', 'ไต้หวัน');
INSERT INTO country VALUES ('HK', 'ฮ่องกง', 'ฮ่องกง', 'เขตบริหารพิเศษฮ่องกงแห่งสาธารณรัฐประชาชนจีน');
INSERT INTO country VALUES ('KR', 'เกาหลีใต้', 'เกาหลีใต้', 'สาธารณรัฐเกาหลี');
INSERT INTO country VALUES ('IN', 'อินเดีย', 'อินเดีย', 'สาธารณรัฐอินเดีย');
INSERT INTO country VALUES ('MY', 'มาเลเซีย', 'มาเลเซีย', 'มาเลเซีย');
INSERT INTO country VALUES ('SG', 'สิงคโปร์', 'สิงคโปร์', 'สาธารณรัฐสิงคโปร์');
INSERT INTO country VALUES ('ID', 'อินโดนีเซีย', 'อินโดนีเซีย', 'สาธารณรัฐอินโดนีเซีย');
INSERT INTO country VALUES ('PH', 'ฟิลิปปินส์', 'ฟิลิปปินส์', 'สาธารณรัฐฟิลิปปินส์');
INSERT INTO country VALUES ('VN', 'เวียดนาม', 'เวียดนาม', 'สาธารณรัฐสังคมนิยมเวียดนาม');
INSERT INTO country VALUES ('LA', 'ลาว', 'ลาว', 'สาธารณรัฐประชาธิปไตยประชาชนลาว');
INSERT INTO country VALUES ('KH', 'กัมพูชา', 'กัมพูชา', 'ราชอาณาจักรกัมพูชา');
INSERT INTO country VALUES ('MM', 'เมียนมา', 'เมียนมา', 'สาธารณรัฐแห่งสหภาพเมียนมา');
INSERT INTO country VALUES ('BN', 'บรูไน', 'บรูไน', 'เนการาบรูไนดารุสซาลาม');
INSERT INTO country VALUES ('BD', 'บังกลาเทศ', 'บังกลาเทศ', 'สาธารณรัฐประชาชนบังกลาเทศ');
INSERT INTO country VALUES ('NP', 'เนปาล', 'เนปาล', 'สหพันธ์สาธารณรัฐประชาธิปไตยเนปาล');
INSERT INTO country VALUES ('LK', 'ศรีลังกา', 'ศรีลังกา', 'สาธารณรัฐสังคมนิยมประชาธิปไตยศรีลังกา');
INSERT INTO country VALUES ('PK', 'ปากีสถาน', 'ปากีสถาน', 'สาธารณรัฐอิสลามปากีสถาน');
INSERT INTO country VALUES ('IL', 'อิสราเอล', 'อิสราเอล', 'รัฐอิสราเอล');
INSERT INTO country VALUES ('SA', 'ซาอุดีอาระเบีย', 'ซาอุดีอาระเบีย', 'ราชอาณาจักรซาอุดีอาระเบีย');
INSERT INTO country VALUES ('AE', 'เอมิเรตส์', 'สหรัฐอาหรับเอมิเรตส์', 'สหรัฐอาหรับเอมิเรตส์');
INSERT INTO country VALUES ('ZA', 'แอฟริกาใต้', 'แอฟริกาใต้', 'สาธารณรัฐแอฟริกาใต้');
INSERT INTO country VALUES ('BR', 'บราซิล', 'บราซิล', 'สหพันธ์สาธารณรัฐบราซิล');
INSERT INTO country VALUES ('MX', 'เม็กซิกัน', 'เม็กซิโก', 'สหรัฐเม็กซิโก');

-- Listed companies for the dividend sheet (short name without spaces, valid 13-digit tax ID)
INSERT INTO STOCK_MASTER VALUES ('0107544000108', 'PTT', 'บริษัท ปตท. จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107537000114', 'SCC', 'บริษัท ปูนซิเมนต์ไทย จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107536000315', 'KBANK', 'ธนาคารกสิกรไทย จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107536000374', 'BBL', 'ธนาคารกรุงเทพ จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107536000102', 'SCB', 'ธนาคารไทยพาณิชย์ จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107537000882', 'KTB', 'ธนาคารกรุงไทย จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107542000011', 'CPALL', 'บริษัท ซีพี ออลล์ จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107535000265', 'ADVANC', 'บริษัท แอดวานซ์ อินโฟร์ เซอร์วิส จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107545000292', 'AOT', 'บริษัท ท่าอากาศยานไทย จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107537000246', 'CPF', 'บริษัท เจริญโภคภัณฑ์อาหาร จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107536000625', 'BANPU', 'บริษัท บ้านปู จำกัด (มหาชน)', '1', '1');
INSERT INTO STOCK_MASTER VALUES ('0107537000025', 'BDMS', 'บริษัท กรุงเทพดุสิตเวชการ จำกัด (มหาชน)', '1', '1');

-- Offer the attachment report (Report_Attach57)
INSERT INTO config VALUES ('AttachDetail', '1');

COMMIT;
