-- AsBer.sqlite: the reference data that AsBerDB reads. The build runs this file through sqlite3
-- (AsBerData.csproj). The schema below is the one EF Core 3.1 derives from AsBerDB's model
-- (Database.GenerateCreateScript()), table and column names as the attributes spell them.
-- The rows after it are a small sample rule set (one norm, three mix types, two road types),
-- not a copy of the norm. Relative values are fractions (0.15 = 15 %), other values are in the
-- unit the dialogs show.

CREATE TABLE "Bitumenart" (
    "ID_bitumenart" INTEGER NOT NULL CONSTRAINT "PK_Bitumenart" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL
);

CREATE TABLE "BNLW" (
    "ID_BNLW" INTEGER NOT NULL CONSTRAINT "PK_BNLW" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL
);

CREATE TABLE "Norm" (
    "ID_norm" INTEGER NOT NULL CONSTRAINT "PK_Norm" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL,
    "Datum_von" DATE NOT NULL,
    "Datum_bis" DATE NULL
);

CREATE TABLE "SchichtBindemittelSorte" (
    "ID_schicht_bindemittelsorte" INTEGER NOT NULL CONSTRAINT "PK_SchichtBindemittelSorte" PRIMARY KEY,
    "Bindemittelsorte" TEXT NOT NULL
);

CREATE TABLE "SchichtFunktion" (
    "ID_schicht_funktion" INTEGER NOT NULL CONSTRAINT "PK_SchichtFunktion" PRIMARY KEY,
    "Funktion" TEXT NOT NULL
);

CREATE TABLE "SchichtGesteinsklasse" (
    "ID_schicht_gesteinsklasse" INTEGER NOT NULL CONSTRAINT "PK_SchichtGesteinsklasse" PRIMARY KEY,
    "Gesteinsklasse" TEXT NOT NULL
);

CREATE TABLE "SchichtGroesstkorn" (
    "ID_schicht_groesstkorn" INTEGER NOT NULL CONSTRAINT "PK_SchichtGroesstkorn" PRIMARY KEY,
    "Groesstkorn" INT NOT NULL
);

CREATE TABLE "Schichtsorte" (
    "ID_schichtsorte" INTEGER NOT NULL CONSTRAINT "PK_Schichtsorte" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL
);

CREATE TABLE "SchichtSpezialAnforderung" (
    "ID_schicht_spezialanforderung" INTEGER NOT NULL CONSTRAINT "PK_SchichtSpezialAnforderung" PRIMARY KEY,
    "SpezialAnforderung" TEXT NOT NULL
);

CREATE TABLE "SchichtVorspritzmittel" (
    "ID_schicht_vorspritzmittel" INTEGER NOT NULL CONSTRAINT "PK_SchichtVorspritzmittel" PRIMARY KEY,
    "Vorspritzmittel" TEXT NOT NULL
);

CREATE TABLE "SchichtZusatzSorte" (
    "ID_schicht_zusatzsorte" INTEGER NOT NULL CONSTRAINT "PK_SchichtZusatzSorte" PRIMARY KEY,
    "Zusatzsorte" TEXT NOT NULL
);

CREATE TABLE "Siebdurchgang" (
    "ID_siebdurchgang" INTEGER NOT NULL CONSTRAINT "PK_Siebdurchgang" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL
);

CREATE TABLE "Strassentyp" (
    "ID_strassentyp" INTEGER NOT NULL CONSTRAINT "PK_Strassentyp" PRIMARY KEY,
    "Bezeichnung" TEXT NOT NULL
);

CREATE TABLE "DeckelungQualitaetsabzug" (
    "ID_deckelung_qualitaetsabzug" INTEGER NOT NULL CONSTRAINT "PK_DeckelungQualitaetsabzug" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "Typ" TEXT NOT NULL,
    "Maximum_abzug" DOUBLE NOT NULL,
    CONSTRAINT "FK_DeckelungQualitaetsabzug_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungPSV" (
    "ID_anforderung_PSV" INTEGER NOT NULL CONSTRAINT "PK_AnforderungPSV" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_gesteinsklasse" INTEGER NOT NULL,
    "SollwertAbsolut" DOUBLE NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Keine_uebernahme" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungPSV_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungPSV_SchichtGesteinsklasse_FID_schicht_gesteinsklasse" FOREIGN KEY ("FID_schicht_gesteinsklasse") REFERENCES "SchichtGesteinsklasse" ("ID_schicht_gesteinsklasse") ON DELETE RESTRICT
);

CREATE TABLE "SchichtMischgutTyp" (
    "ID_schicht_mischguttyp" INTEGER NOT NULL CONSTRAINT "PK_SchichtMischgutTyp" PRIMARY KEY,
    "Mischguttyp" TEXT NOT NULL,
    "Schichtart" TEXT NOT NULL,
    "FID_schichtsorte" INTEGER NOT NULL,
    "Sortfield" INT NOT NULL,
    "FID_schicht_funktion" INTEGER NULL,
    CONSTRAINT "FK_SchichtMischgutTyp_SchichtFunktion_FID_schicht_funktion" FOREIGN KEY ("FID_schicht_funktion") REFERENCES "SchichtFunktion" ("ID_schicht_funktion") ON DELETE RESTRICT,
    CONSTRAINT "FK_SchichtMischgutTyp_Schichtsorte_FID_schichtsorte" FOREIGN KEY ("FID_schichtsorte") REFERENCES "Schichtsorte" ("ID_schichtsorte") ON DELETE RESTRICT
);

CREATE TABLE "AbzugKorngroessenverteilung" (
    "ID_abzug_korngroessenverteilung" INTEGER NOT NULL CONSTRAINT "PK_AbzugKorngroessenverteilung" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_siebdurchgang" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    "Mindestabzug" DOUBLE NULL,
    CONSTRAINT "FK_AbzugKorngroessenverteilung_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugKorngroessenverteilung_Siebdurchgang_FID_siebdurchgang" FOREIGN KEY ("FID_siebdurchgang") REFERENCES "Siebdurchgang" ("ID_siebdurchgang") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungKorngroessenverteilung" (
    "ID_anforderung_korngroessenverteilung" INTEGER NOT NULL CONSTRAINT "PK_AnforderungKorngroessenverteilung" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_siebdurchgang" INTEGER NOT NULL,
    "Zulaessige_unterschreitung" DOUBLE NOT NULL,
    "Zulaessige_ueberschreitung" DOUBLE NULL,
    "Qualitaetsabzug_unterschreitung_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_unterschreitung_max" DOUBLE NOT NULL,
    "Qualitaetsabzug_ueberschreitung_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_ueberschreitung_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungKorngroessenverteilung_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungKorngroessenverteilung_Siebdurchgang_FID_siebdurchgang" FOREIGN KEY ("FID_siebdurchgang") REFERENCES "Siebdurchgang" ("ID_siebdurchgang") ON DELETE RESTRICT
);

CREATE TABLE "AbzugEbenheit" (
    "ID_abzug_ebenheit" INTEGER NOT NULL CONSTRAINT "PK_AbzugEbenheit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugEbenheit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugEbenheit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugPSV" (
    "ID_abzug_psv" INTEGER NOT NULL CONSTRAINT "PK_AbzugPSV" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "Abweichung" DOUBLE NOT NULL,
    "Abzug" DOUBLE NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    CONSTRAINT "FK_AbzugPSV_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugPSV_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugBindemittelgehalt" (
    "ID_abzug_bindemittelgehalt" INTEGER NOT NULL CONSTRAINT "PK_AbzugBindemittelgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Abweichung" DOUBLE NOT NULL,
    "Abzug" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugBindemittelgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugBindemittelgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugCalciumhydroxidgehalt" (
    "ID_abzug_calciumhydroxidgehalt" INTEGER NOT NULL CONSTRAINT "PK_AbzugCalciumhydroxidgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugCalciumhydroxidgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugCalciumhydroxidgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugDrainverhalten" (
    "ID_abzug_drainverhalten" INTEGER NOT NULL CONSTRAINT "PK_AbzugDrainverhalten" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugDrainverhalten_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugDrainverhalten_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugHaftzugfestigkeit" (
    "ID_abzug_haftzugfestigkeit" INTEGER NOT NULL CONSTRAINT "PK_AbzugHaftzugfestigkeit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "FID_bitumenart" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugHaftzugfestigkeit_Bitumenart_FID_bitumenart" FOREIGN KEY ("FID_bitumenart") REFERENCES "Bitumenart" ("ID_bitumenart") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugHaftzugfestigkeit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugHaftzugfestigkeit_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugHaftzugfestigkeit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugHohlraumgehalt" (
    "ID_abzug_hohlraumgehalt" INTEGER NOT NULL CONSTRAINT "PK_AbzugHohlraumgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    "Mindestabzug" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugHohlraumgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugHohlraumgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugSchichtdicke" (
    "ID_abzug_schichtdicke" INTEGER NOT NULL CONSTRAINT "PK_AbzugSchichtdicke" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "Schichtdicke_min" DOUBLE NULL,
    "Schichtdicke_max" DOUBLE NULL,
    "F" DOUBLE NOT NULL,
    "SD_divisor" BOOLEAN NOT NULL,
    CONSTRAINT "FK_AbzugSchichtdicke_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSchichtdicke_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSchichtdicke_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugSchubfestigkeit" (
    "ID_abzug_schubfestigkeit" INTEGER NOT NULL CONSTRAINT "PK_AbzugSchubfestigkeit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "FID_bitumenart" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugSchubfestigkeit_Bitumenart_FID_bitumenart" FOREIGN KEY ("FID_bitumenart") REFERENCES "Bitumenart" ("ID_bitumenart") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSchubfestigkeit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSchubfestigkeit_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSchubfestigkeit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugSpurrinnentiefe" (
    "ID_abzug_spurrinnentiefe" INTEGER NOT NULL CONSTRAINT "PK_AbzugSpurrinnentiefe" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    "Mindestabzug" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugSpurrinnentiefe_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugSpurrinnentiefe_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugStufeFertigerbahn" (
    "ID_abzug_stufe_fertigerbahn" INTEGER NOT NULL CONSTRAINT "PK_AbzugStufeFertigerbahn" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugStufeFertigerbahn_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugStufeFertigerbahn_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugStufeFertigerbahn_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AbzugVerdichtungsgrad" (
    "ID_abzug_verdichtungsgrad" INTEGER NOT NULL CONSTRAINT "PK_AbzugVerdichtungsgrad" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "F" DOUBLE NOT NULL,
    CONSTRAINT "FK_AbzugVerdichtungsgrad_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AbzugVerdichtungsgrad_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungBindemittelgehalt" (
    "ID_anforderung_bindemittelgehalt" INTEGER NOT NULL CONSTRAINT "PK_AnforderungBindemittelgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Zulaessige_unterschreitung" DOUBLE NOT NULL,
    "Zulaessige_ueberschreitung" DOUBLE NOT NULL,
    "Qualitaetsabzug_unterschreitung_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_unterschreitung_max" DOUBLE NOT NULL,
    "Qualitaetsabzug_ueberschreitung_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_ueberschreitung_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungBindemittelgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungBindemittelgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungCalciumHydroxidgehalt" (
    "ID_anforderung_calciumhydroxidgehalt" INTEGER NOT NULL CONSTRAINT "PK_AnforderungCalciumHydroxidgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Zulaessige_unterschreitung" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungCalciumHydroxidgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungCalciumHydroxidgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungDrainverhalten" (
    "ID_anforderung_drainverhalten" INTEGER NOT NULL CONSTRAINT "PK_AnforderungDrainverhalten" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungDrainverhalten_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungDrainverhalten_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungEbenheit" (
    "ID_anforderung_ebenheit" INTEGER NOT NULL CONSTRAINT "PK_AnforderungEbenheit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungEbenheit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungEbenheit_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungEbenheit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungHaftzugfestigkeit" (
    "ID_anforderung_haftzugfestigkeit" INTEGER NOT NULL CONSTRAINT "PK_AnforderungHaftzugfestigkeit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "FID_bitumenart" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungHaftzugfestigkeit_Bitumenart_FID_bitumenart" FOREIGN KEY ("FID_bitumenart") REFERENCES "Bitumenart" ("ID_bitumenart") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungHaftzugfestigkeit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungHaftzugfestigkeit_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungHaftzugfestigkeit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungHohlraumgehalt" (
    "ID_anforderung_hohlraumgehalt" INTEGER NOT NULL CONSTRAINT "PK_AnforderungHohlraumgehalt" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_BNLW" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Groesstkorn" INT NOT NULL,
    "Sollwert_min" DOUBLE NOT NULL,
    "Sollwert_max" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungHohlraumgehalt_BNLW_FID_BNLW" FOREIGN KEY ("FID_BNLW") REFERENCES "BNLW" ("ID_BNLW") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungHohlraumgehalt_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungHohlraumgehalt_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungSchichtdicke" (
    "ID_anforderung_schichtdicke" INTEGER NOT NULL CONSTRAINT "PK_AnforderungSchichtdicke" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "Sollwert_relativ" DOUBLE NOT NULL,
    "Sollwert_absoult" DOUBLE NULL,
    "Qualitaetsabzug_min_relativ" DOUBLE NOT NULL,
    "Qualitaetsabzug_max_relativ" DOUBLE NOT NULL,
    "Qualitaetsabzug_min_absolut" DOUBLE NULL,
    "Qualitaetsabzug_max_absolut" DOUBLE NULL,
    CONSTRAINT "FK_AnforderungSchichtdicke_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchichtdicke_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchichtdicke_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungSchubfestigkeit" (
    "ID_anforderung_schubfestigkeit" INTEGER NOT NULL CONSTRAINT "PK_AnforderungSchubfestigkeit" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "FID_bitumenart" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungSchubfestigkeit_Bitumenart_FID_bitumenart" FOREIGN KEY ("FID_bitumenart") REFERENCES "Bitumenart" ("ID_bitumenart") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchubfestigkeit_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchubfestigkeit_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchubfestigkeit_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungSchubfestigkeitUeberbauung" (
    "ID_anforderung_schubfestigkeit_ueberbauung" INTEGER NOT NULL CONSTRAINT "PK_AnforderungSchubfestigkeitUeberbauung" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    "Pruefung_innerhalb_12_wochen" BOOLEAN NOT NULL,
    CONSTRAINT "FK_AnforderungSchubfestigkeitUeberbauung_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSchubfestigkeitUeberbauung_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungSpurrinnentiefe" (
    "ID_anforderung_spurrinnentiefe" INTEGER NOT NULL CONSTRAINT "PK_AnforderungSpurrinnentiefe" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Zulaessige_ueberschreitung" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungSpurrinnentiefe_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungSpurrinnentiefe_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungStufeFertigerbahn" (
    "ID_anforderung_stufe_fertigerbahn" INTEGER NOT NULL CONSTRAINT "PK_AnforderungStufeFertigerbahn" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungStufeFertigerbahn_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungStufeFertigerbahn_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungStufeFertigerbahn_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "AnforderungVersichtungsgrad" (
    "ID_anforderung_verdichtungsgrad" INTEGER NOT NULL CONSTRAINT "PK_AnforderungVersichtungsgrad" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_strassentyp" INTEGER NOT NULL,
    "Sollwert" DOUBLE NOT NULL,
    "Qualitaetsabzug_min" DOUBLE NOT NULL,
    "Qualitaetsabzug_max" DOUBLE NOT NULL,
    CONSTRAINT "FK_AnforderungVersichtungsgrad_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungVersichtungsgrad_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT,
    CONSTRAINT "FK_AnforderungVersichtungsgrad_Strassentyp_FID_strassentyp" FOREIGN KEY ("FID_strassentyp") REFERENCES "Strassentyp" ("ID_strassentyp") ON DELETE RESTRICT
);

CREATE TABLE "Mischgutmehrverbrauch" (
    "ID_mischgutmehrverbrauch" INTEGER NOT NULL CONSTRAINT "PK_Mischgutmehrverbrauch" PRIMARY KEY,
    "FID_norm" INTEGER NOT NULL,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Maximum_mehrverbrauch" DOUBLE NOT NULL,
    CONSTRAINT "FK_Mischgutmehrverbrauch_Norm_FID_norm" FOREIGN KEY ("FID_norm") REFERENCES "Norm" ("ID_norm") ON DELETE RESTRICT,
    CONSTRAINT "FK_Mischgutmehrverbrauch_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "SchichtMischgutTyp_Bindemittel" (
    "ID_schicht_mischgut_typ_bindemittel" INTEGER NOT NULL CONSTRAINT "PK_SchichtMischgutTyp_Bindemittel" PRIMARY KEY,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_schicht_bindemittelsorte" INTEGER NOT NULL,
    CONSTRAINT "FK_SchichtMischgutTyp_Bindemittel_SchichtBindemittelSorte_FID_schicht_bindemittelsorte" FOREIGN KEY ("FID_schicht_bindemittelsorte") REFERENCES "SchichtBindemittelSorte" ("ID_schicht_bindemittelsorte") ON DELETE RESTRICT,
    CONSTRAINT "FK_SchichtMischgutTyp_Bindemittel_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "SchichtMischgutTyp_Gesteinsklasse" (
    "ID_schicht_mischguttyp_groesstkorn" INTEGER NOT NULL CONSTRAINT "PK_SchichtMischgutTyp_Gesteinsklasse" PRIMARY KEY,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "FID_schicht_gesteinsklasse" INTEGER NOT NULL,
    CONSTRAINT "FK_SchichtMischgutTyp_Gesteinsklasse_SchichtGesteinsklasse_FID_schicht_gesteinsklasse" FOREIGN KEY ("FID_schicht_gesteinsklasse") REFERENCES "SchichtGesteinsklasse" ("ID_schicht_gesteinsklasse") ON DELETE RESTRICT,
    CONSTRAINT "FK_SchichtMischgutTyp_Gesteinsklasse_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE TABLE "SchichtMischgutTyp_Groesstkorn" (
    "ID_schicht_mischguttyp_groesstkorn" INTEGER NOT NULL CONSTRAINT "PK_SchichtMischgutTyp_Groesstkorn" PRIMARY KEY,
    "FID_schicht_mischguttyp" INTEGER NOT NULL,
    "Groesstkorn" INTEGER NOT NULL,
    CONSTRAINT "FK_SchichtMischgutTyp_Groesstkorn_SchichtMischgutTyp_FID_schicht_mischguttyp" FOREIGN KEY ("FID_schicht_mischguttyp") REFERENCES "SchichtMischgutTyp" ("ID_schicht_mischguttyp") ON DELETE RESTRICT
);

CREATE INDEX "IX_AbzugBindemittelgehalt_FID_norm" ON "AbzugBindemittelgehalt" ("FID_norm");

CREATE INDEX "IX_AbzugBindemittelgehalt_FID_schicht_mischguttyp" ON "AbzugBindemittelgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugCalciumhydroxidgehalt_FID_norm" ON "AbzugCalciumhydroxidgehalt" ("FID_norm");

CREATE INDEX "IX_AbzugCalciumhydroxidgehalt_FID_schicht_mischguttyp" ON "AbzugCalciumhydroxidgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugDrainverhalten_FID_norm" ON "AbzugDrainverhalten" ("FID_norm");

CREATE INDEX "IX_AbzugDrainverhalten_FID_schicht_mischguttyp" ON "AbzugDrainverhalten" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugEbenheit_FID_norm" ON "AbzugEbenheit" ("FID_norm");

CREATE INDEX "IX_AbzugEbenheit_FID_strassentyp" ON "AbzugEbenheit" ("FID_strassentyp");

CREATE INDEX "IX_AbzugHaftzugfestigkeit_FID_bitumenart" ON "AbzugHaftzugfestigkeit" ("FID_bitumenart");

CREATE INDEX "IX_AbzugHaftzugfestigkeit_FID_norm" ON "AbzugHaftzugfestigkeit" ("FID_norm");

CREATE INDEX "IX_AbzugHaftzugfestigkeit_FID_schicht_mischguttyp" ON "AbzugHaftzugfestigkeit" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugHaftzugfestigkeit_FID_strassentyp" ON "AbzugHaftzugfestigkeit" ("FID_strassentyp");

CREATE INDEX "IX_AbzugHohlraumgehalt_FID_norm" ON "AbzugHohlraumgehalt" ("FID_norm");

CREATE INDEX "IX_AbzugHohlraumgehalt_FID_schicht_mischguttyp" ON "AbzugHohlraumgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugKorngroessenverteilung_FID_norm" ON "AbzugKorngroessenverteilung" ("FID_norm");

CREATE INDEX "IX_AbzugKorngroessenverteilung_FID_siebdurchgang" ON "AbzugKorngroessenverteilung" ("FID_siebdurchgang");

CREATE INDEX "IX_AbzugPSV_FID_norm" ON "AbzugPSV" ("FID_norm");

CREATE INDEX "IX_AbzugPSV_FID_strassentyp" ON "AbzugPSV" ("FID_strassentyp");

CREATE INDEX "IX_AbzugSchichtdicke_FID_norm" ON "AbzugSchichtdicke" ("FID_norm");

CREATE INDEX "IX_AbzugSchichtdicke_FID_schicht_mischguttyp" ON "AbzugSchichtdicke" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugSchichtdicke_FID_strassentyp" ON "AbzugSchichtdicke" ("FID_strassentyp");

CREATE INDEX "IX_AbzugSchubfestigkeit_FID_bitumenart" ON "AbzugSchubfestigkeit" ("FID_bitumenart");

CREATE INDEX "IX_AbzugSchubfestigkeit_FID_norm" ON "AbzugSchubfestigkeit" ("FID_norm");

CREATE INDEX "IX_AbzugSchubfestigkeit_FID_schicht_mischguttyp" ON "AbzugSchubfestigkeit" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugSchubfestigkeit_FID_strassentyp" ON "AbzugSchubfestigkeit" ("FID_strassentyp");

CREATE INDEX "IX_AbzugSpurrinnentiefe_FID_norm" ON "AbzugSpurrinnentiefe" ("FID_norm");

CREATE INDEX "IX_AbzugSpurrinnentiefe_FID_schicht_mischguttyp" ON "AbzugSpurrinnentiefe" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugStufeFertigerbahn_FID_norm" ON "AbzugStufeFertigerbahn" ("FID_norm");

CREATE INDEX "IX_AbzugStufeFertigerbahn_FID_schicht_mischguttyp" ON "AbzugStufeFertigerbahn" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AbzugStufeFertigerbahn_FID_strassentyp" ON "AbzugStufeFertigerbahn" ("FID_strassentyp");

CREATE INDEX "IX_AbzugVerdichtungsgrad_FID_norm" ON "AbzugVerdichtungsgrad" ("FID_norm");

CREATE INDEX "IX_AbzugVerdichtungsgrad_FID_schicht_mischguttyp" ON "AbzugVerdichtungsgrad" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungBindemittelgehalt_FID_norm" ON "AnforderungBindemittelgehalt" ("FID_norm");

CREATE INDEX "IX_AnforderungBindemittelgehalt_FID_schicht_mischguttyp" ON "AnforderungBindemittelgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungCalciumHydroxidgehalt_FID_norm" ON "AnforderungCalciumHydroxidgehalt" ("FID_norm");

CREATE INDEX "IX_AnforderungCalciumHydroxidgehalt_FID_schicht_mischguttyp" ON "AnforderungCalciumHydroxidgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungDrainverhalten_FID_norm" ON "AnforderungDrainverhalten" ("FID_norm");

CREATE INDEX "IX_AnforderungDrainverhalten_FID_schicht_mischguttyp" ON "AnforderungDrainverhalten" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungEbenheit_FID_norm" ON "AnforderungEbenheit" ("FID_norm");

CREATE INDEX "IX_AnforderungEbenheit_FID_schicht_mischguttyp" ON "AnforderungEbenheit" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungEbenheit_FID_strassentyp" ON "AnforderungEbenheit" ("FID_strassentyp");

CREATE INDEX "IX_AnforderungHaftzugfestigkeit_FID_bitumenart" ON "AnforderungHaftzugfestigkeit" ("FID_bitumenart");

CREATE INDEX "IX_AnforderungHaftzugfestigkeit_FID_norm" ON "AnforderungHaftzugfestigkeit" ("FID_norm");

CREATE INDEX "IX_AnforderungHaftzugfestigkeit_FID_schicht_mischguttyp" ON "AnforderungHaftzugfestigkeit" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungHaftzugfestigkeit_FID_strassentyp" ON "AnforderungHaftzugfestigkeit" ("FID_strassentyp");

CREATE INDEX "IX_AnforderungHohlraumgehalt_FID_BNLW" ON "AnforderungHohlraumgehalt" ("FID_BNLW");

CREATE INDEX "IX_AnforderungHohlraumgehalt_FID_norm" ON "AnforderungHohlraumgehalt" ("FID_norm");

CREATE INDEX "IX_AnforderungHohlraumgehalt_FID_schicht_mischguttyp" ON "AnforderungHohlraumgehalt" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungKorngroessenverteilung_FID_norm" ON "AnforderungKorngroessenverteilung" ("FID_norm");

CREATE INDEX "IX_AnforderungKorngroessenverteilung_FID_siebdurchgang" ON "AnforderungKorngroessenverteilung" ("FID_siebdurchgang");

CREATE INDEX "IX_AnforderungPSV_FID_norm" ON "AnforderungPSV" ("FID_norm");

CREATE INDEX "IX_AnforderungPSV_FID_schicht_gesteinsklasse" ON "AnforderungPSV" ("FID_schicht_gesteinsklasse");

CREATE INDEX "IX_AnforderungSchichtdicke_FID_norm" ON "AnforderungSchichtdicke" ("FID_norm");

CREATE INDEX "IX_AnforderungSchichtdicke_FID_schicht_mischguttyp" ON "AnforderungSchichtdicke" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungSchichtdicke_FID_strassentyp" ON "AnforderungSchichtdicke" ("FID_strassentyp");

CREATE INDEX "IX_AnforderungSchubfestigkeit_FID_bitumenart" ON "AnforderungSchubfestigkeit" ("FID_bitumenart");

CREATE INDEX "IX_AnforderungSchubfestigkeit_FID_norm" ON "AnforderungSchubfestigkeit" ("FID_norm");

CREATE INDEX "IX_AnforderungSchubfestigkeit_FID_schicht_mischguttyp" ON "AnforderungSchubfestigkeit" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungSchubfestigkeit_FID_strassentyp" ON "AnforderungSchubfestigkeit" ("FID_strassentyp");

CREATE INDEX "IX_AnforderungSchubfestigkeitUeberbauung_FID_norm" ON "AnforderungSchubfestigkeitUeberbauung" ("FID_norm");

CREATE INDEX "IX_AnforderungSchubfestigkeitUeberbauung_FID_schicht_mischguttyp" ON "AnforderungSchubfestigkeitUeberbauung" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungSpurrinnentiefe_FID_norm" ON "AnforderungSpurrinnentiefe" ("FID_norm");

CREATE INDEX "IX_AnforderungSpurrinnentiefe_FID_schicht_mischguttyp" ON "AnforderungSpurrinnentiefe" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungStufeFertigerbahn_FID_norm" ON "AnforderungStufeFertigerbahn" ("FID_norm");

CREATE INDEX "IX_AnforderungStufeFertigerbahn_FID_schicht_mischguttyp" ON "AnforderungStufeFertigerbahn" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungStufeFertigerbahn_FID_strassentyp" ON "AnforderungStufeFertigerbahn" ("FID_strassentyp");

CREATE INDEX "IX_AnforderungVersichtungsgrad_FID_norm" ON "AnforderungVersichtungsgrad" ("FID_norm");

CREATE INDEX "IX_AnforderungVersichtungsgrad_FID_schicht_mischguttyp" ON "AnforderungVersichtungsgrad" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_AnforderungVersichtungsgrad_FID_strassentyp" ON "AnforderungVersichtungsgrad" ("FID_strassentyp");

CREATE INDEX "IX_DeckelungQualitaetsabzug_FID_norm" ON "DeckelungQualitaetsabzug" ("FID_norm");

CREATE INDEX "IX_Mischgutmehrverbrauch_FID_norm" ON "Mischgutmehrverbrauch" ("FID_norm");

CREATE INDEX "IX_Mischgutmehrverbrauch_FID_schicht_mischguttyp" ON "Mischgutmehrverbrauch" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_SchichtMischgutTyp_FID_schicht_funktion" ON "SchichtMischgutTyp" ("FID_schicht_funktion");

CREATE INDEX "IX_SchichtMischgutTyp_FID_schichtsorte" ON "SchichtMischgutTyp" ("FID_schichtsorte");

CREATE INDEX "IX_SchichtMischgutTyp_Bindemittel_FID_schicht_bindemittelsorte" ON "SchichtMischgutTyp_Bindemittel" ("FID_schicht_bindemittelsorte");

CREATE INDEX "IX_SchichtMischgutTyp_Bindemittel_FID_schicht_mischguttyp" ON "SchichtMischgutTyp_Bindemittel" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_SchichtMischgutTyp_Gesteinsklasse_FID_schicht_gesteinsklasse" ON "SchichtMischgutTyp_Gesteinsklasse" ("FID_schicht_gesteinsklasse");

CREATE INDEX "IX_SchichtMischgutTyp_Gesteinsklasse_FID_schicht_mischguttyp" ON "SchichtMischgutTyp_Gesteinsklasse" ("FID_schicht_mischguttyp");

CREATE INDEX "IX_SchichtMischgutTyp_Groesstkorn_FID_schicht_mischguttyp" ON "SchichtMischgutTyp_Groesstkorn" ("FID_schicht_mischguttyp");


BEGIN;

-- Lookups
INSERT INTO "Norm" VALUES (1, 'RVS 08.16.01 / RVS 11.03.21', '2019-02-01', NULL);
INSERT INTO "Strassentyp" VALUES (1, 'Autobahn/Schnellstraße'), (2, 'Landesstraße');
INSERT INTO "BNLW" VALUES (1, 'bis 10 Mio. BNLW'), (2, 'über 10 Mio. BNLW');
INSERT INTO "Bitumenart" VALUES (1, 'Bitumenemulsion'), (2, 'Polymermodifizierte Bitumenemulsion');
INSERT INTO "Schichtsorte" VALUES (1, 'AC'), (2, 'MA');
INSERT INTO "SchichtFunktion" VALUES (1, 'deck'), (2, 'trag');
INSERT INTO "SchichtGesteinsklasse" VALUES (1, 'G1'), (2, 'G4');
INSERT INTO "SchichtBindemittelSorte" VALUES (1, '50/70'), (2, '70/100'), (3, 'PmB 45/80-65');
INSERT INTO "SchichtGroesstkorn" VALUES (1, 8), (2, 11), (3, 16), (4, 22);
INSERT INTO "SchichtZusatzSorte" VALUES (1, 'Faserzusatz');
INSERT INTO "SchichtSpezialAnforderung" VALUES (1, 'lärmmindernd');
INSERT INTO "Siebdurchgang" VALUES (1, '0,063 mm'), (2, '2 mm'), (3, 'Grobsieb');

-- Mix types (ID, Mischguttyp, Schichtart, Sorte, Sortfield, Funktion) and what each offers
INSERT INTO "SchichtMischgutTyp" VALUES
    (1, 'A2', 'Deckschicht', 1, 1, 1),
    (2, 'T1', 'Tragschicht', 1, 2, 2),
    (3, 'M1', 'Deckschicht', 2, 3, NULL);
INSERT INTO "SchichtMischgutTyp_Groesstkorn" VALUES (1, 1, 8), (2, 1, 11), (3, 2, 16), (4, 2, 22), (5, 3, 8), (6, 3, 11);
INSERT INTO "SchichtMischgutTyp_Gesteinsklasse" VALUES (1, 1, 1), (2, 1, 2), (3, 2, 2), (4, 3, 1);
INSERT INTO "SchichtMischgutTyp_Bindemittel" VALUES (1, 1, 3), (2, 1, 2), (3, 2, 2), (4, 2, 1), (5, 3, 3);

-- Caps: Mischgut, Schicht, Gesamt as fractions of the lot value, Gesamtschichtdicke in cm
INSERT INTO "DeckelungQualitaetsabzug" VALUES
    (1, 1, 'Mischgut', 0.15), (2, 1, 'Schicht', 0.15), (3, 1, 'Gesamt', 0.2), (4, 1, 'Gesamtschichtdicke', 1.0);

-- Grading per sieve, M.-% (tolerance below/above, deduction band up to *_max)
INSERT INTO "AnforderungKorngroessenverteilung" VALUES
    (1, 1, 1, 1.5, 1.5, 1.5, 3.0, 1.5, 3.0),
    (2, 1, 2, 4.0, 4.0, 4.0, 8.0, 4.0, 8.0),
    (3, 1, 3, 5.0, 5.0, 5.0, 9.0, 5.0, 9.0);
INSERT INTO "AbzugKorngroessenverteilung" VALUES (1, 1, 1, 0.01, NULL), (2, 1, 2, 0.002, NULL), (3, 1, 3, 0.001, 1.0);

-- PSV per rock class (absolute minimum, tolerance, no acceptance); deduction in % per step and road type
INSERT INTO "AnforderungPSV" VALUES (1, 1, 1, 50, 3, 5), (2, 1, 2, 44, 3, 5);
INSERT INTO "AbzugPSV" VALUES (1, 1, 1, 5, 1), (2, 1, 2, 10, 1), (3, 1, 1, 3, 2), (4, 1, 2, 6, 2);

-- Binder content, M.-%; deduction in % per 0.1 step
INSERT INTO "AnforderungBindemittelgehalt" VALUES
    (1, 1, 1, 0.3, 0.3, 0.3, 0.6, 0.3, 0.6),
    (2, 1, 2, 0.3, 0.3, 0.3, 0.5, 0.3, 0.5),
    (3, 1, 3, 0.3, 0.3, 0.3, 0.6, 0.3, 0.6);
INSERT INTO "AbzugBindemittelgehalt" VALUES
    (1, 1, 1, 0.1, 3), (2, 1, 1, 0.2, 6), (3, 1, 1, 0.3, 10),
    (4, 1, 2, 0.1, 2), (5, 1, 2, 0.2, 5),
    (6, 1, 3, 0.1, 3), (7, 1, 3, 0.2, 6), (8, 1, 3, 0.3, 10);

-- Rutting (%) and calcium hydroxide (%): mix type 1 only
INSERT INTO "AnforderungSpurrinnentiefe" VALUES (1, 1, 1, 1.0, 1.0, 2.5);
INSERT INTO "AbzugSpurrinnentiefe" VALUES (1, 1, 1, 0.1, 1.0);
INSERT INTO "AnforderungCalciumHydroxidgehalt" VALUES (1, 1, 1, 5.0, 5.0, 10.0);
INSERT INTO "AbzugCalciumhydroxidgehalt" VALUES (1, 1, 1, 0.002);

INSERT INTO "Mischgutmehrverbrauch" VALUES (1, 1, 1, 0.05), (2, 1, 2, 0.03), (3, 1, 3, 0.05);

-- Layer thickness per mix type and road type; mix type 1 on road type 1 has two bands (cm)
INSERT INTO "AnforderungSchichtdicke" VALUES
    (1, 1, 1, 1, 0.1, NULL, 0.1, 0.25, NULL, NULL),
    (2, 1, 1, 2, 0.1, NULL, 0.1, 0.3, NULL, NULL),
    (3, 1, 2, 1, 0.05, NULL, 0.05, 0.2, NULL, NULL),
    (4, 1, 2, 2, 0.05, NULL, 0.05, 0.25, NULL, NULL),
    (5, 1, 3, 1, 0.1, NULL, 0.1, 0.25, NULL, NULL),
    (6, 1, 3, 2, 0.1, NULL, 0.1, 0.3, NULL, NULL);
INSERT INTO "AbzugSchichtdicke" VALUES
    (1, 1, 1, 1, 2.0, 4.0, 0.4, 1),
    (2, 1, 1, 1, 4.01, 8.0, 0.05, 0),
    (3, 1, 1, 2, NULL, NULL, 0.4, 1),
    (4, 1, 2, 1, NULL, NULL, 0.05, 0),
    (5, 1, 2, 2, NULL, NULL, 0.05, 0),
    (6, 1, 3, 1, NULL, NULL, 0.4, 1),
    (7, 1, 3, 2, NULL, NULL, 0.4, 1);

-- Compaction (%): mix types 1 and 2 (Sollwert, no acceptance below, Sollwert)
INSERT INTO "AnforderungVersichtungsgrad" VALUES
    (1, 1, 1, 1, 97, 94, 97), (2, 1, 1, 2, 96, 93, 96), (3, 1, 2, 1, 97, 94, 97), (4, 1, 2, 2, 96, 93, 96);
INSERT INTO "AbzugVerdichtungsgrad" VALUES (1, 1, 1, 0.01), (2, 1, 2, 0.01);

-- Layer bond, N/mm²: mix types 1 and 2 with Bitumenart 1
INSERT INTO "AnforderungSchubfestigkeit" VALUES
    (1, 1, 1, 1, 1, 1.2, 0.8, 1.2), (2, 1, 1, 2, 1, 1.0, 0.6, 1.0), (3, 1, 2, 1, 1, 1.0, 0.6, 1.0), (4, 1, 2, 2, 1, 0.8, 0.5, 0.8);
INSERT INTO "AbzugSchubfestigkeit" VALUES (1, 1, 1, 1, 1, 0.5), (2, 1, 1, 2, 1, 0.5), (3, 1, 2, 1, 1, 0.5), (4, 1, 2, 2, 1, 0.5);

-- Void content, Vol-% (BNLW, mix type, grain size): mix type 2; the MA rows are not used
INSERT INTO "AbzugHohlraumgehalt" VALUES (1, 1, 2, 0.02, 1.0), (2, 1, 3, 0.02, 1.0);
INSERT INTO "AnforderungHohlraumgehalt" VALUES
    (1, 1, 1, 2, 16, 3.0, 6.0, 2.0, 8.0),
    (2, 1, 1, 2, 22, 3.0, 7.0, 2.0, 9.0),
    (3, 1, 2, 2, 16, 4.0, 7.0, 3.0, 9.0),
    (4, 1, 1, 3, 11, 0.0, 1.0, 0.0, 2.0);

-- Evenness, mm/4m (Sollwert, Sollwert, no acceptance above); factor per road type, divided by the layer thickness
INSERT INTO "AnforderungEbenheit" VALUES
    (1, 1, 1, 1, 4, 4, 8), (2, 1, 1, 2, 5, 5, 10), (3, 1, 2, 1, 6, 6, 12),
    (4, 1, 2, 2, 8, 8, 15), (5, 1, 3, 1, 4, 4, 8), (6, 1, 3, 2, 5, 5, 10);
INSERT INTO "AbzugEbenheit" VALUES (1, 1, 1, 2.0), (2, 1, 2, 1.5);

COMMIT;
