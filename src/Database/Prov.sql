-- The networks and their members (setting conProv). Add to Network copies a practice from the
-- register into tblMHCP through sp_InsertAddress and sp_InsertMHCP; Resign and Update Join Date
-- log the old values in tblNetworkLog.
CREATE DATABASE Prov
GO
USE Prov
GO
SET ANSI_NULLS ON
GO
SET QUOTED_IDENTIFIER ON
GO

CREATE TABLE dbo.tblNetwork (
    id_tblNetwork  int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    txtNetworkName varchar(50) NOT NULL
)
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

-- The register's columns in the same order, then the network membership. The search runs its
-- criteria here too: sp_InsertMHCP copies tTelNo and tPosCode from the tblAddress row FK_AddressID.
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
    tPrevStatus          varchar(50) NULL,
    FK_tblNetwork        int NULL REFERENCES dbo.tblNetwork (id_tblNetwork),
    NetworkStatus        varchar(20) NULL,
    JoinDate             date NULL,
    ResignDate           date NULL,
    lstNetworkUser       varchar(50) NULL,
    NetworkAction        varchar(50) NULL,
    tTelNo               varchar(50) NULL,
    tPosCode             varchar(50) NULL
)
GO

-- Add to Network reads error 2601 as "already a member of this network"; a resigned row does not
-- block re-registration.
CREATE UNIQUE NONCLUSTERED INDEX IX_tblMHCP_ActiveMember ON dbo.tblMHCP (nGrpPracNo, nPracNo, FK_tblNetwork)
WHERE NetworkStatus = 'Active'
GO

-- Resign and Update Join Date insert the eight values after the key without a column list.
CREATE TABLE dbo.tblNetworkLog (
    id_tblNetworkLog int IDENTITY(1,1) NOT NULL PRIMARY KEY,
    FK_idtblMHCP     bigint NULL,
    FK_tblNetwork    int NULL,
    JoinDate         date NULL,
    ResignDate       date NULL,
    NetworkStatus    varchar(20) NULL,
    lstNetworkUser   varchar(50) NULL,
    LogDate          date NULL,
    NetworkAction    varchar(50) NULL
)
GO

CREATE PROCEDURE dbo.sp_InsertAddress
    @tType varchar(50),
    @tPhAd1 varchar(50),
    @tPhAd2 varchar(50),
    @tPhAd3 varchar(50),
    @tPhAd4 varchar(50),
    @tPhPosCode varchar(50),
    @tPosAd1 varchar(50),
    @tPosAd2 varchar(50),
    @tPosAd3 varchar(50),
    @tPosAd4 varchar(50),
    @tPosCode varchar(50),
    @tTelNo varchar(50),
    @tFaxNo varchar(50),
    @tCelNo varchar(50),
    @tEmail varchar(50),
    @tEMGTelNo varchar(50),
    @tPosCountry varchar(50),
    @tPosProvince varchar(50),
    @tPhyCountry varchar(50),
    @tPhyProvince varchar(50),
    @ID int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO dbo.tblAddress (
        tType, tPhAd1, tPhAd2, tPhAd3, tPhAd4, tPhPosCode, tPosAd1, tPosAd2, tPosAd3, tPosAd4,
        tPosCode, tTelNo, tFaxNo, tCelNo, tEmail, tEMGTelNo, tPosCountry, tPosProvince,
        tPhyCountry, tPhyProvince)
    VALUES (
        @tType, @tPhAd1, @tPhAd2, @tPhAd3, @tPhAd4, @tPhPosCode, @tPosAd1, @tPosAd2, @tPosAd3,
        @tPosAd4, @tPosCode, @tTelNo, @tFaxNo, @tCelNo, @tEmail, @tEMGTelNo, @tPosCountry,
        @tPosProvince, @tPhyCountry, @tPhyProvince)
    SET @ID = SCOPE_IDENTITY()
END
GO

CREATE PROCEDURE dbo.sp_InsertMHCP
    @nGrpPracNo varchar(50),
    @nPracNo varchar(50),
    @nPartnerNo varchar(50),
    @nSAMDONo varchar(50),
    @fk_Values_Dicipline varchar(50),
    @ttitle varchar(50),
    @tInitials varchar(50),
    @tPracticeName varchar(50),
    @tsurname varchar(50),
    @tLanguage varchar(50),
    @tID varchar(50),
    @tIdType varchar(50),
    @tCountry varchar(50),
    @tProvince varchar(50),
    @tPlanCode varchar(50),
    @tPayMethod varchar(50),
    @tBank varchar(50),
    @tBnkAccName varchar(50),
    @tBnkBranch varchar(50),
    @tBnkBranchCode varchar(50),
    @tBnkAccNo varchar(50),
    @tBnkAccType varchar(50),
    @dRegStartDate datetime,
    @dSusStartDate datetime,
    @tStatus varchar(50),
    @tLUPUser varchar(50),
    @FK_AddressID varchar(50),
    @tVatNo varchar(50),
    @tGrpPracDicipline varchar(50),
    @tGrpPracSubDicipline varchar(50),
    @tPracSubDicipline varchar(50),
    @tPracType varchar(50),
    @nNumPartners varchar(50),
    @tFirstName varchar(50),
    @blnIsCo varchar(50),
    @tTradingName varchar(50),
    @tCoRegNo varchar(50),
    @blnDispensing varchar(50),
    @txtLastAction varchar(50),
    @blnEDI varchar(50),
    @txtEDIVan varchar(50),
    @intBHFID varchar(50),
    @tPrevStatus varchar(50),
    @fk_tblNetwork varchar(50),
    @NetworkStatus varchar(20),
    @JoinDate date,
    @ID int OUTPUT
AS
BEGIN
    SET NOCOUNT ON
    INSERT INTO dbo.tblMHCP (
        nGrpPracNo, nPracNo, nPartnerNo, nSAMDONo, fk_Values_Dicipline, tTitle, tInitials,
        tPracticeName, tSurname, tLanguage, tID, tIDType, tCountry, tProvince, tPlanCode,
        tPayMethod, tBank, tBnkAccName, tBnkBranch, tBnkBranchCode, tBnkAccNo, tBnkAccType,
        dRegStartDate, dSusStartDate, tStatus, tLUPUser, FK_AddressID, tVATNo, tGrpPracDicipline,
        tGrpPracSubDicipline, tPracSubDicipline, tPracType, nNumPartners, tFirstName, blnIsCo,
        tTradingName, tCoRegNo, blnDispensing, txtLastAction, blnEDI, txtEDIVAN, intBHFID,
        tPrevStatus, FK_tblNetwork, NetworkStatus, JoinDate, tTelNo, tPosCode)
    SELECT
        @nGrpPracNo, @nPracNo, @nPartnerNo, @nSAMDONo, @fk_Values_Dicipline, @ttitle, @tInitials,
        @tPracticeName, @tsurname, @tLanguage, @tID, @tIdType, @tCountry, @tProvince, @tPlanCode,
        @tPayMethod, @tBank, @tBnkAccName, @tBnkBranch, @tBnkBranchCode, @tBnkAccNo, @tBnkAccType,
        @dRegStartDate, @dSusStartDate, @tStatus, @tLUPUser, @FK_AddressID, @tVatNo,
        @tGrpPracDicipline, @tGrpPracSubDicipline, @tPracSubDicipline, @tPracType, @nNumPartners,
        @tFirstName, @blnIsCo, @tTradingName, @tCoRegNo, @blnDispensing, @txtLastAction, @blnEDI,
        @txtEDIVan, @intBHFID, @tPrevStatus, @fk_tblNetwork, @NetworkStatus, @JoinDate, tTelNo, tPosCode
    FROM dbo.tblAddress WHERE id = @FK_AddressID
    SET @ID = SCOPE_IDENTITY()
END
GO
