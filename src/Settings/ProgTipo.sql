-- Modello dei progetti FENRATRA 2024 (Settings/ProgTipo.fenratra): la build lo crea con sqlite3.
-- Un solo modello per i balconi in acciaio (.bcsa) e in cemento armato (.bcsc).
-- Ogni valore è testo nel formato italiano, come il programma lo scrive ('2,5', 'True').

-- Balcone in acciaio (LeggiBalcAcc / SalvaBalcAcc)
CREATE TABLE BalconeAcciaio (
    ID INTEGER PRIMARY KEY,
    Luce TEXT,
    Interasse TEXT,
    PresTav TEXT,
    HTavelloni TEXT,
    pSpTav TEXT,
    pSpCls TEXT,
    Materiale TEXT,
    DescrMat TEXT,
    fyk TEXT,
    ftk TEXT,
    E TEXT,
    CategoriaEdificio TEXT,
    Profilo TEXT,
    Categoria TEXT,
    h TEXT,
    b TEXT,
    tw TEXT,
    tf TEXT,
    A TEXT,
    M TEXT,
    Iy TEXT,
    Wy TEXT,
    roy TEXT,
    Iz TEXT,
    Wz TEXT,
    roz TEXT,
    DatiCalc TEXT,
    QtSLU TEXT,
    QtSLE TEXT,
    MeY TEXT,
    TagY TEXT,
    McRdY TEXT,
    AvAnima TEXT,
    VcRdY TEXT,
    Freccia TEXT,
    FrecciaMax TEXT
);
INSERT INTO BalconeAcciaio (ID, Luce, Interasse, PresTav, HTavelloni, pSpTav, pSpCls, Materiale, DescrMat, fyk, ftk, E, CategoriaEdificio, Profilo, Categoria, h, b, tw, tf, A, M, Iy, Wy, roy, Iz, Wz, roz, DatiCalc, QtSLU, QtSLE, MeY, TagY, McRdY, AvAnima, VcRdY, Freccia, FrecciaMax) VALUES
    (1, '0', '0', 'False', '6', '800', '2400', '', '', '0', '0', '0', 'Cat. A - Ambienti ad uso residenziale . . . . . . . . . .', '', '', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', 'False', '0', '0', '0', '0', '0', '0', '0', '0', '0');

-- Balcone in cemento armato, C25/30 e B450C (LeggiBalcCA / SalvaBalcCA)
CREATE TABLE BalconeCementoArmato (
    ID INTEGER PRIMARY KEY,
    lBalc TEXT,
    hBalc TEXT,
    SolettaPiena TEXT,
    hPign TEXT,
    bPign TEXT,
    bTrav TEXT,
    hCald TEXT,
    ArmForchettoni TEXT,
    ClasseCls TEXT,
    Rck TEXT,
    Fck TEXT,
    gammaC TEXT,
    alfaCC TEXT,
    Fcm TEXT,
    Fctm TEXT,
    Fctk05 TEXT,
    Fctk95 TEXT,
    Ec TEXT,
    eps_c2 TEXT,
    eps_cu TEXT,
    Fcd TEXT,
    Fctd TEXT,
    ClasseAcciaio TEXT,
    Fyk TEXT,
    gammaS TEXT,
    Fyd TEXT,
    Es TEXT,
    eps_yd TEXT,
    eps_ud TEXT,
    Coprif TEXT,
    controllaDuttilità TEXT,
    CategoriaEdificio TEXT,
    DatiCalc TEXT,
    DatiFer TEXT,
    QtSLU TEXT,
    QtSLE_Freq TEXT,
    QtSLE_QuasiP TEXT,
    MeY TEXT,
    MeY_Freq TEXT,
    MeY_QuasiP TEXT,
    TagY TEXT,
    McRdY TEXT,
    VcRdY TEXT,
    AsInf TEXT,
    strAsInf TEXT,
    AsSup TEXT,
    strAsSup TEXT,
    Dstaffe TEXT,
    Pstaffe TEXT,
    epsFreq TEXT,
    DsmFreq TEXT,
    WkFreq TEXT,
    epsQuasiP TEXT,
    DsmQuasiP TEXT,
    WkQuasiP TEXT,
    minNFer TEXT,
    minDFer TEXT,
    maxDFer TEXT,
    minFRip TEXT,
    maxFRip TEXT,
    minPRip TEXT,
    maxPRip TEXT
);
INSERT INTO BalconeCementoArmato (ID, lBalc, hBalc, SolettaPiena, hPign, bPign, bTrav, hCald, ArmForchettoni, ClasseCls, Rck, Fck, gammaC, alfaCC, Fcm, Fctm, Fctk05, Fctk95, Ec, eps_c2, eps_cu, Fcd, Fctd, ClasseAcciaio, Fyk, gammaS, Fyd, Es, eps_yd, eps_ud, Coprif, controllaDuttilità, CategoriaEdificio, DatiCalc, DatiFer, QtSLU, QtSLE_Freq, QtSLE_QuasiP, MeY, MeY_Freq, MeY_QuasiP, TagY, McRdY, VcRdY, AsInf, strAsInf, AsSup, strAsSup, Dstaffe, Pstaffe, epsFreq, DsmFreq, WkFreq, epsQuasiP, DsmQuasiP, WkQuasiP, minNFer, minDFer, maxDFer, minFRip, maxFRip, minPRip, maxPRip) VALUES
    (1, '0', '0', 'True', '12', '38', '12', '0', 'False', 'C25/30', '30', '24,9', '1,5', '0,85', '32,9', '2,56', '1,79', '3,33', '31447,16', '0,002', '0,0035', '14,11', '1,19', 'B450C', '450', '1,15', '391,3', '210000', '0,00186', '0,01', '2', 'True', 'Cat. A - Ambienti ad uso residenziale . . . . . . . . . .', 'False', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '0', '', '0', '', '8', '200', '0', '0', '0', '0', '0', '0', '1', '8', '32', '8', '14', '50', '200');

-- Analisi dei carichi e neve
CREATE TABLE Carichi (
    ID INTEGER PRIMARY KEY,
    G1 TEXT,
    descrPNS1 TEXT,
    PNS1 TEXT,
    descrPNS2 TEXT,
    PNS2 TEXT,
    descrPNS3 TEXT,
    PNS3 TEXT,
    descrPNS4 TEXT,
    PNS4 TEXT,
    descrPNS5 TEXT,
    PNS5 TEXT,
    descrPNS6 TEXT,
    PNS6 TEXT,
    descrPNS7 TEXT,
    PNS7 TEXT,
    descrPNS8 TEXT,
    PNS8 TEXT,
    descrPNS9 TEXT,
    PNS9 TEXT,
    descrPNS10 TEXT,
    PNS10 TEXT,
    descrPNS11 TEXT,
    PNS11 TEXT,
    descrPNS12 TEXT,
    PNS12 TEXT,
    descrPNS13 TEXT,
    PNS13 TEXT,
    G2 TEXT,
    descrVLD1 TEXT,
    VLD1 TEXT,
    descrVLD2 TEXT,
    VLD2 TEXT,
    descrVLD3 TEXT,
    VLD3 TEXT,
    descrVLD4 TEXT,
    VLD4 TEXT,
    descrVLD5 TEXT,
    VLD5 TEXT,
    Q1 TEXT,
    Q21 TEXT,
    Q22 TEXT,
    descrVMD TEXT,
    CarNeve TEXT,
    Zona TEXT,
    Hslm TEXT,
    Ce TEXT,
    Ct TEXT,
    m TEXT,
    strQsk TEXT,
    Qsk TEXT,
    strQs TEXT,
    Q3 TEXT
);
INSERT INTO Carichi (ID, G1, descrPNS1, PNS1, descrPNS2, PNS2, descrPNS3, PNS3, descrPNS4, PNS4, descrPNS5, PNS5, descrPNS6, PNS6, descrPNS7, PNS7, descrPNS8, PNS8, descrPNS9, PNS9, descrPNS10, PNS10, descrPNS11, PNS11, descrPNS12, PNS12, descrPNS13, PNS13, G2, descrVLD1, VLD1, descrVLD2, VLD2, descrVLD3, VLD3, descrVLD4, VLD4, descrVLD5, VLD5, Q1, Q21, Q22, descrVMD, CarNeve, Zona, Hslm, Ce, Ct, m, strQsk, Qsk, strQs, Q3) VALUES
    (1, '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '0', '', '0', '', '0', '', '0', '', '0', '', '0', '0', '0', '0', '', '0', '3', '0', '1', '1', '0,8', '', '0', '', '0');

-- Coefficienti parziali delle azioni
CREATE TABLE CoefSicAzioni (
    ID INTEGER PRIMARY KEY,
    GammaM TEXT,
    GammaG1 TEXT,
    GammaG2 TEXT,
    GammaQ TEXT
);
INSERT INTO CoefSicAzioni (ID, GammaM, GammaG1, GammaG2, GammaQ) VALUES
    (1, '1,05', '1,3', '1,5', '1,5');

-- Coefficienti di combinazione, 12 righe come "Coefficienti da Normativa" (11 e 12: neve)
CREATE TABLE CoefSicCombinazioni (
    ID INTEGER PRIMARY KEY,
    Categoria TEXT,
    X0 TEXT,
    X1 TEXT,
    X2 TEXT
);
INSERT INTO CoefSicCombinazioni (ID, Categoria, X0, X1, X2) VALUES
    (1, 'Cat. A - Ambienti ad uso residenziale . . . . . . . . . .', '0,70', '0,50', '0,30'),
    (2, 'Cat. B - Uffici . . . . . . . . . . . . . . . . . . . . . . . . . . . .', '0,70', '0,50', '0,30'),
    (3, 'Cat. C - Ambienti suscettibili di affollamento . . . . .', '0,70', '0,70', '0,60'),
    (4, 'Cat. D - Ambienti ad uso commerciale . . . . . . . . .', '0,70', '0,70', '0,60'),
    (5, 'Cat. E - Biblioteche, archivi, magaz., amb. industr.', '1,00', '0,90', '0,90'),
    (6, 'Cat. F - Rimesse e parcheggi (autov. P<30kN)', '0,70', '0,60', '0,60'),
    (7, 'Cat. G - Rimesse e parcheggi (autov. P>30kN)', '0,70', '0,50', '0,30'),
    (8, 'Cat. H - Coperture accessibili sola manutenzione.', '0,00', '0,00', '0,00'),
    (9, 'Cat. I - Coperture praticabili . . . . . . . . . . . . . . . .', '0,00', '0,00', '0,00'),
    (10, 'Cat. K - Coperture usi speciali (impianti, eliporti) . .', '0,00', '0,00', '0,00'),
    (11, 'Neve       (a quota <= 1000 m. slm) . . . . . . . . . . .', '0,60', '0,50', '0,00'),
    (12, 'Neve       (a quota >  1000 m. slm). . . . . . . . . . . .', '0,60', '0,50', '0,00');

-- Coefficienti per le verifiche SLE (fessurazione)
CREATE TABLE CoefSicSLE (
    ID INTEGER PRIMARY KEY,
    CondizAmb TEXT,
    kT TEXT,
    k1 TEXT,
    k2 TEXT,
    k3 TEXT,
    k4 TEXT,
    WlimFreq TEXT,
    WlimQuasiP TEXT
);
INSERT INTO CoefSicSLE (ID, CondizAmb, kT, k1, k2, k3, k4, WlimFreq, WlimQuasiP) VALUES
    (1, 'Ordinarie', '0,6', '0,8', '1,0', '3,4', '0,425', '0,4', '0,3');
