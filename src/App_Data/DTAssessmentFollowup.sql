-- Diet Follow Up Form entries.
CREATE SEQUENCE IF NOT EXISTS DT_DIETFOLLOWUP_SEQ;

CREATE TABLE IF NOT EXISTS DT_DIETFOLLOWUP (
    DFC_SLNO       varchar(20) PRIMARY KEY DEFAULT nextval('DT_DIETFOLLOWUP_SEQ')::text,
    DFC_PTNO       varchar(20),
    DFC_IPNO       varchar(20),
    DFC_VSCSLNO    varchar(20),
    DFC_DOCODE     varchar(20),
    DFD_EDDATE     date,
    DFD_DATETIME   timestamp NOT NULL,
    DFC_DIETPRESC  varchar(100),
    DFC_DIETINTAKE varchar(100),
    DFN_PROTREQ    numeric,
    DFN_TEE        numeric,
    DFN_HEIGHT     numeric,
    DFN_WEIGHT     numeric,
    DFN_BMI        numeric
);
