-- The lab portal's tables: hospitals, and the lab-portal users of each.
CREATE TABLE IF NOT EXISTS RH_HOSPITAL (
    RH_CODE       varchar(20) PRIMARY KEY,
    RHC_DESC      varchar(200),
    RHC_ADD1      varchar(200),
    RHC_ADD2      varchar(200)
);

CREATE TABLE IF NOT EXISTS LP_USER (
    LPN_SLNO      varchar(30) PRIMARY KEY,  -- the user code that LPLogin.aspx takes
    RH_CODE       varchar(20) NOT NULL REFERENCES RH_HOSPITAL,
    LPC_USERNAME  varchar(100) NOT NULL,
    LPC_PASSWORD  varchar(30) NOT NULL,
    LPC_USERTYPE  varchar(10),               -- NRU: the menu follows the three flags below
    LPC_DASHBOARD char(1),
    LPC_LABRESULT char(1),
    LPC_REPORTS   char(1)
);
