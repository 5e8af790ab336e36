-- SysPara: program settings. Bezeichnung as the code spells it: Kundenpreisvorang, KundenZusatzRabatt
-- ("J" switches it on), Festpreislisteab (lowest price list with fixed prices; 0 switches them off).
CREATE TABLE [ProgPara] ([Bezeichnung] TEXT PRIMARY KEY, [Parameter] TEXT);
