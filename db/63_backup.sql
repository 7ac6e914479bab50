-- 003 IxleZaBackup (menu key ARCHIVACE): the accounting journal (UCTO_Denik) and the VAT journal
-- (UCTO_DPH), their archive tables, and sp_Archivace_UCTO, which frmBackUp runs as
-- EXEC sp_Archivace_UCTO <year>, <step>.
CREATE TABLE UCTO_Denik (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    ID_Doklad int NULL,
    ID_Typ int NULL,
    Text nvarchar(255) NULL,
    Castka decimal(18,2) NULL,
    UCT_MD nvarchar(20) NULL,
    UCT_DL nvarchar(20) NULL
)
GO

CREATE TABLE UCTO_DPH (
    ID int IDENTITY(1,1) PRIMARY KEY,
    Datum datetime NULL,
    ID_Doklad int NULL,
    ID_Typ int NULL,
    ID_Sazba int NULL,
    Zaklad decimal(18,2) NULL,
    Dan decimal(18,2) NULL
)
GO

-- The archive tables hold the archived rows as they stood, column for column (same order).
CREATE TABLE UCTO_Denik_Archiv (
    ID int PRIMARY KEY,
    Datum datetime NULL,
    ID_Doklad int NULL,
    ID_Typ int NULL,
    Text nvarchar(255) NULL,
    Castka decimal(18,2) NULL,
    UCT_MD nvarchar(20) NULL,
    UCT_DL nvarchar(20) NULL
)
GO

CREATE TABLE UCTO_DPH_Archiv (
    ID int PRIMARY KEY,
    Datum datetime NULL,
    ID_Doklad int NULL,
    ID_Typ int NULL,
    ID_Sazba int NULL,
    Zaklad decimal(18,2) NULL,
    Dan decimal(18,2) NULL
)
GO

-- PostgreSQL
-- sp_Archivace_UCTO @Rok, @Krok: step 1 moves the journal rows dated in @Rok or earlier to
-- UCTO_Denik_Archiv, step 2 does the same for the VAT journal (UCTO_DPH_Archiv); steps 3 and 4
-- rebuild the indexes of the two journals.
create or replace function dbo.sp_archivace_ucto(rok integer, krok integer) returns void
language plpgsql as $$
begin
    if krok = 1 then
        insert into dbo.ucto_denik_archiv select * from dbo.ucto_denik where extract(year from datum) <= rok;
        delete from dbo.ucto_denik where extract(year from datum) <= rok;
    elsif krok = 2 then
        insert into dbo.ucto_dph_archiv select * from dbo.ucto_dph where extract(year from datum) <= rok;
        delete from dbo.ucto_dph where extract(year from datum) <= rok;
    elsif krok = 3 then
        execute 'reindex table dbo.ucto_denik';
    elsif krok = 4 then
        execute 'reindex table dbo.ucto_dph';
    end if;
end
$$;
GO
