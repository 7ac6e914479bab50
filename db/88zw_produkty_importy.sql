-- PostgreSQL
-- 022 Produkty's imports and exports (Import_ProductAtelrBrand, Import_TecDocCCNumbers,
-- Import_Obrazky, Export_Obrazky): a product's alternative brand, the further catalogue numbers of a
-- group with their kind, brand and dates, and the pictures' name, description, file, extension, size
-- and date. Other parts (the picture window) may add the same columns, hence "if not exists".
alter table dbo.sklad_produkty add column if not exists alternativebrandname citext;
alter table dbo.sklad_produkty add column if not exists alternativebrandenabled integer;
alter table dbo.sklad_produkty_tecdocccnumbers add column if not exists idtype integer;
alter table dbo.sklad_produkty_tecdocccnumbers add column if not exists tecdocno citext;
alter table dbo.sklad_produkty_tecdocccnumbers add column if not exists tecdocbrandname citext;
alter table dbo.sklad_produkty_tecdocccnumbers add column if not exists datecreated timestamp(3);
alter table dbo.sklad_produkty_tecdocccnumbers add column if not exists dateupdated timestamp(3);
alter table dbo.sklad_produkty_obrazky add column if not exists obrazek_nazev citext;
alter table dbo.sklad_produkty_obrazky add column if not exists obrazek_popis citext;
alter table dbo.sklad_produkty_obrazky add column if not exists obrazek_soubor citext;
alter table dbo.sklad_produkty_obrazky add column if not exists obrazek_pripona citext;
alter table dbo.sklad_produkty_obrazky add column if not exists imagesize integer;
alter table dbo.sklad_produkty_obrazky add column if not exists datecreated timestamp(3);
alter table dbo.sklad_produkty_obrazky add column if not exists syncid integer;
insert into dbo.ixl_names (lname, name) values ('alternativebrandname', 'AlternativeBrandName'),
    ('alternativebrandenabled', 'AlternativeBrandEnabled'), ('idtype', 'IDType'), ('tecdocno', 'TecDocNo'),
    ('tecdocbrandname', 'TecDocBrandName'), ('datecreated', 'DateCreated'), ('dateupdated', 'DateUpdated'),
    ('obrazek_nazev', 'Obrazek_Nazev'), ('obrazek_popis', 'Obrazek_Popis'), ('obrazek_soubor', 'Obrazek_Soubor'),
    ('obrazek_pripona', 'Obrazek_Pripona'), ('imagesize', 'ImageSize'), ('syncid', 'SyncID')
    on conflict do nothing;
