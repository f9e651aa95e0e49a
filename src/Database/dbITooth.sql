-- The register of practitioners (setting condbITooth). The search window reads lstHCPAddress,
-- and Add to Network copies tblAddress and tblMHCP rows by column position, so the column order
-- of both tables matters.
CREATE DATABASE dbITooth
GO
USE dbITooth
GO
SET ANSI_NULLS ON
GO
SET QUOTED_IDENTIFIER ON
GO

CREATE TABLE dbo.tblAddress (
    id           bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    tType        varchar(50) NULL,
    tPhAd1       varchar(50) NULL,
    tPhAd2       varchar(50) NULL,
    tPhAd3       varchar(50) NULL,
    tPhAd4       varchar(50) NULL,
    tPhPosCode   varchar(50) NULL,
    tPosAd1      varchar(50) NULL,
    tPosAd2      varchar(50) NULL,
    tPosAd3      varchar(50) NULL,
    tPosAd4      varchar(50) NULL,
    tPosCode     varchar(50) NULL,
    tTelNo       varchar(50) NULL,
    tFaxNo       varchar(50) NULL,
    tCelNo       varchar(50) NULL,
    tEmail       varchar(50) NULL,
    tEMGTelNo    varchar(50) NULL,
    tPosCountry  varchar(50) NULL,
    tPosProvince varchar(50) NULL,
    tPhyCountry  varchar(50) NULL,
    tPhyProvince varchar(50) NULL
)
GO

CREATE TABLE dbo.tblMHCP (
    id                   bigint IDENTITY(1,1) NOT NULL PRIMARY KEY,
    nGrpPracNo           varchar(7) NULL,
    nPracNo              varchar(7) NOT NULL,
    nPartnerNo           varchar(2) NULL,
    nSAMDONo             varchar(max) NULL,
    fk_Values_Dicipline  varchar(3) NULL,
    tTitle               varchar(12) NULL,
    tInitials            varchar(12) NULL,
    tPracticeName        varchar(255) NULL,
    tSurname             varchar(30) NULL,
    tLanguage            varchar(20) NULL,
    tID                  varchar(13) NULL,
    tIDType              varchar(max) NULL,
    tCountry             varchar(50) NULL,
    tProvince            varchar(max) NULL,
    tPlanCode            varchar(4) NULL,
    tPayMethod           varchar(10) NULL,
    tBank                varchar(max) NULL,
    tBnkAccName          varchar(max) NULL,
    tBnkBranch           varchar(max) NULL,
    tBnkBranchCode       varchar(max) NULL,
    tBnkAccNo            varchar(max) NULL,
    tBnkAccType          varchar(max) NULL,
    dRegStartDate        datetime NULL,
    dRegEndDate          datetime NULL,
    dSusStartDate        datetime NULL,
    DSusEndDate          datetime NULL,
    tStatus              varchar(15) NULL,
    tLUPUser             varchar(max) NULL,
    tLUPDate             datetime NULL,
    FK_AddressID         bigint NULL REFERENCES dbo.tblAddress (id),
    tVATNo               varchar(max) NULL,
    tGrpPracDicipline    varchar(3) NULL,
    tGrpPracSubDicipline varchar(3) NULL,
    tPracSubDicipline    varchar(3) NULL,
    tPracType            varchar(1) NULL,
    nNumPartners         int NULL,
    tFirstName           varchar(50) NULL,
    blnIsCo              bit NULL,
    tTradingName         varchar(50) NULL,
    tCoRegNo             varchar(50) NULL,
    blnDispensing        bit NULL,
    dteDispensing        datetime NULL,
    dteRegEffDate        datetime NULL,
    dteLastUpdate        datetime NULL,
    txtLastAction        varchar(50) NULL,
    blnEDI               bit NULL,
    txtEDIVAN            varchar(50) NULL,
    intBHFID             int NULL,
    tPrevStatus          varchar(50) NULL
)
GO

-- Add to Network reads nGrpPracNo and nPracNo as positions 1 and 2.
CREATE VIEW dbo.lstHCPAddress AS
SELECT m.id, m.nGrpPracNo, m.nPracNo, m.tPracticeName AS NameOfPractice, m.tSurname, m.nSAMDONo,
       m.tID, a.tTelNo, a.tPosCode, m.fk_Values_Dicipline, m.FK_AddressID
FROM dbo.tblMHCP AS m
LEFT OUTER JOIN dbo.tblAddress AS a ON a.id = m.FK_AddressID
GO
