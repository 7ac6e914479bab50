-- PostgreSQL
-- 022's tools: the picture window (frmObrazky) lists the pictures of groups with their name, file,
-- extension, date and size in bytes (ImageSize, set by Core Images.BinaryImagesProducts.UpdateSize);
-- the list of further catalogue numbers (frmTecDocNumbers, and the group card's frmTecDocCC_Number)
-- shows the number, its brand and its catalogue (IDType: 0 TecDoc, 1 Laximo). The picture imports
-- may add the same columns, hence "if not exists".
alter table dbo.sklad_produkty_obrazky
    add column if not exists obrazek_nazev varchar(255),
    add column if not exists obrazek_soubor varchar(255),
    add column if not exists obrazek_pripona varchar(20),
    add column if not exists datecreated timestamp,
    add column if not exists syncid integer,
    add column if not exists imagesize bigint;
alter table dbo.sklad_produkty_tecdocccnumbers
    add column if not exists tecdocno varchar(50),
    add column if not exists tecdocbrandname varchar(100),
    add column if not exists idtype integer;
insert into dbo.ixl_names (lname, name) values ('obrazek_nazev', 'Obrazek_Nazev'), ('obrazek_soubor', 'Obrazek_Soubor'),
    ('obrazek_pripona', 'Obrazek_Pripona'), ('datecreated', 'DateCreated'), ('syncid', 'SyncID'), ('imagesize', 'ImageSize'),
    ('tecdocno', 'TecDocNo'), ('tecdocbrandname', 'TecDocBrandName'), ('idtype', 'IDType')
    on conflict do nothing
