-- Stamm: master data read by clsPreisfindung. VKn holds the fixed price of price list n.
CREATE TABLE [Artikel] ([Artikel-Nr] TEXT PRIMARY KEY, [VK1] NUMERIC DEFAULT 0, [VK2] NUMERIC DEFAULT 0,
    [VK3] NUMERIC DEFAULT 0, [Rabatt] NUMERIC DEFAULT 0, [stmenge1] NUMERIC DEFAULT 0, [strabat1] NUMERIC DEFAULT 0,
    [stmenge2] NUMERIC DEFAULT 0, [strabat2] NUMERIC DEFAULT 0, [Artikelmatrix1] TEXT, [Artikelmatrix2] TEXT,
    [Artikel_Gruppe] TEXT);
CREATE TABLE [Artikel_Sonderpreis] ([Artikel-Nr] TEXT, [Gültig_ab_datum] DATETIME, [Gültig_bis_datum] DATETIME,
    [Min_Menge] NUMERIC DEFAULT 0, [VK] NUMERIC DEFAULT 0);
CREATE TABLE [Kunden] ([Kunden-Nr] INTEGER PRIMARY KEY, [Rabatt] NUMERIC DEFAULT 0, [Preisliste] INTEGER DEFAULT 1,
    [Kundenmatrix] TEXT, [Kunden_Gruppe] TEXT);
CREATE TABLE [Kundenpr] ([Kunden-Nr] INTEGER, [Artikel-Nr] TEXT, [minmenge] NUMERIC DEFAULT 0, [VK] NUMERIC DEFAULT 0,
    [abschlag] NUMERIC DEFAULT 0);
CREATE TABLE [Kundenpreisliste] ([Preisliste] TEXT, [Artikel-Nr] TEXT, [minmenge] NUMERIC DEFAULT 0,
    [VK] NUMERIC DEFAULT 0, [abschlag] NUMERIC DEFAULT 0);
CREATE TABLE [Kundenpreisgruppe] ([Artikelmatrix] TEXT, [Kunden_Gruppe] TEXT, [Kunden-Nr] INTEGER,
    [minmenge] NUMERIC DEFAULT 0, [abschlag] NUMERIC DEFAULT 0);
CREATE TABLE [Kundenwarengruppenpreis] ([Artikelgruppe] TEXT, [Kunden_Gruppe] TEXT, [Kunden-Nr] INTEGER,
    [minmenge] NUMERIC DEFAULT 0, [abschlag] NUMERIC DEFAULT 0);
