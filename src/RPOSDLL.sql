-- RPOSDLL.sql: schema and first-run rows of the local database StartupPath\RPOSDLL (the Access file the
-- program opens through OleDb; here SQLite behind the OleDb stand-in). Run with: sqlite3 RPOSDLL < RPOSDLL.sql
-- Declared types drive the values the stand-in returns: INT -> Int32, BIT -> Boolean, CURRENCY/DECIMAL ->
-- Decimal, DOUBLE -> Double, DATETIME -> Date (stored as 'yyyy-MM-dd HH:mm:ss'), BLOB -> Byte(), TEXT -> String.

PRAGMA foreign_keys = OFF;
BEGIN TRANSACTION;

-- ---------------------------------------------------------------------------------------------
-- Configuration, PC registration, users and rights
-- ---------------------------------------------------------------------------------------------

CREATE TABLE rps_config (
    config_id               INTEGER PRIMARY KEY AUTOINCREMENT,
    sf_catbtn_width         INT NOT NULL DEFAULT 120,
    sf_catbtn_height        INT NOT NULL DEFAULT 60,
    sf_itembtn_width        INT NOT NULL DEFAULT 140,
    sf_itembtn_height       INT NOT NULL DEFAULT 110,
    sf_currencybtn_width    INT NOT NULL DEFAULT 86,
    sf_currencybtn_height   INT NOT NULL DEFAULT 62,
    sf_displaycustaddress   BIT NOT NULL DEFAULT 0,
    sf_displaycustnote      BIT NOT NULL DEFAULT 0,
    sf_enablesalebonuspoints BIT NOT NULL DEFAULT 0,
    sf_displaycustcreditlimit BIT NOT NULL DEFAULT 0,
    sf_printsaleinvoice     BIT NOT NULL DEFAULT 0,
    sf_previewsaleinvoice   BIT NOT NULL DEFAULT 1,
    cnf_tablesystem         BIT NOT NULL DEFAULT 0,
    sf_showdiscountcolumn   BIT NOT NULL DEFAULT 1,
    sf_showtaxcolumn        BIT NOT NULL DEFAULT 1,
    sf_showpackingpanel     BIT NOT NULL DEFAULT 0,
    sf_showitemspage        BIT NOT NULL DEFAULT 1,
    sf_serialsystem         BIT NOT NULL DEFAULT 0,
    sf_splitter             INT NOT NULL DEFAULT 0,      -- splitter distance; 0 keeps the designer value
    sf_splitteritems        INT NOT NULL DEFAULT 0,
    sf_netprinter2          TEXT COLLATE NOCASE NOT NULL DEFAULT '',
    sf_netprinter3          TEXT COLLATE NOCASE NOT NULL DEFAULT '',
    sf_printer2copies       INT NOT NULL DEFAULT 1,
    sf_printer3copies       INT NOT NULL DEFAULT 1,
    login_userlist          INT NOT NULL DEFAULT 0,      -- compared with 1
    sale_overnight          INT NOT NULL DEFAULT 0,      -- compared with 0; 1 = working date from cfg_trndate
    cfg_trndate             DATETIME,
    sale_lastclosedat       DATETIME,
    sms_text                TEXT COLLATE NOCASE NOT NULL DEFAULT '',
    sf_startingbillnum      INT NOT NULL DEFAULT 1
);

CREATE TABLE i_whousepc (
    whpc_id                 INT PRIMARY KEY,
    wh_id                   INT,
    cmp_id                  INT,
    whpc_docprefix          TEXT COLLATE NOCASE,
    whpc_name               TEXT COLLATE NOCASE,
    whpc_hddserial          TEXT COLLATE NOCASE,
    whpc_boardserial        TEXT COLLATE NOCASE,
    whpc_active             INT NOT NULL DEFAULT 0,      -- 1 = active (compared with 1)
    whpc_fbrposid           TEXT COLLATE NOCASE,
    whpc_fbrusin            TEXT COLLATE NOCASE,
    whpc_fbrurl             TEXT COLLATE NOCASE,
    whpc_uploadinterval     INT DEFAULT 0,               -- minutes
    whpc_validfrom          DATETIME,
    whpc_validto            DATETIME,
    cmp_shortname           TEXT COLLATE NOCASE
);

CREATE TABLE acs_users (
    u_pk                    INTEGER PRIMARY KEY AUTOINCREMENT,
    u_id                    INT,
    u_loginname             TEXT COLLATE NOCASE,
    u_name                  TEXT COLLATE NOCASE,
    u_password              TEXT COLLATE NOCASE,         -- lowercase md5 hex
    u_enabled               BIT NOT NULL DEFAULT 1,
    u_downloaded            INT NOT NULL DEFAULT 0,
    u_timedependant         BIT NOT NULL DEFAULT 0,
    u_datefrom              DATETIME,
    u_dateto                DATETIME,
    u_fromdatetime          DATETIME,
    u_todatetime            DATETIME,
    cmp_datefrom            DATETIME,
    cmp_dateto              DATETIME,
    emp_id                  INT,
    store_id                INT,
    cmp_id                  INT,
    u_notes                 TEXT COLLATE NOCASE,
    u_flag1  INT NOT NULL DEFAULT 0, u_flag2  INT NOT NULL DEFAULT 0, u_flag3  INT NOT NULL DEFAULT 0,
    u_flag4  INT NOT NULL DEFAULT 0, u_flag5  INT NOT NULL DEFAULT 0, u_flag6  INT NOT NULL DEFAULT 0,
    u_flag7  INT NOT NULL DEFAULT 0, u_flag8  INT NOT NULL DEFAULT 0, u_flag9  INT NOT NULL DEFAULT 0,
    u_flag10 INT NOT NULL DEFAULT 0, u_flag11 INT NOT NULL DEFAULT 0, u_flag12 INT NOT NULL DEFAULT 0,
    u_flag13 INT NOT NULL DEFAULT 0, u_flag14 INT NOT NULL DEFAULT 0, u_flag15 INT NOT NULL DEFAULT 0,
    u_flag16 INT NOT NULL DEFAULT 0, u_flag17 INT NOT NULL DEFAULT 0, u_flag18 INT NOT NULL DEFAULT 0,
    u_flag19 INT NOT NULL DEFAULT 0, u_flag20 INT NOT NULL DEFAULT 0, u_flag21 INT NOT NULL DEFAULT 0,
    u_flag22 INT NOT NULL DEFAULT 0, u_flag23 INT NOT NULL DEFAULT 0, u_flag24 INT NOT NULL DEFAULT 0,
    u_flag25 INT NOT NULL DEFAULT 0, u_flag26 INT NOT NULL DEFAULT 0, u_flag27 INT NOT NULL DEFAULT 0,
    u_flag28 INT NOT NULL DEFAULT 0, u_flag29 INT NOT NULL DEFAULT 0, u_flag30 INT NOT NULL DEFAULT 0
);

CREATE TABLE acs_objects (
    o_id                    INT PRIMARY KEY,             -- = the u_flagN number of the right
    o_name                  TEXT COLLATE NOCASE,
    o_namea                 TEXT COLLATE NOCASE,
    o_tag                   TEXT COLLATE NOCASE,         -- getRights looks objects up by o_tag
    o_active                INT NOT NULL DEFAULT 1
);

CREATE TABLE acs_userrights (
    ur_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    u_id                    INT,
    u_pk                    INT,
    or_id                   INT,                         -- acs_objects.o_id
    ur_value                BIT NOT NULL DEFAULT 0,
    ur_value2               BIT NOT NULL DEFAULT 0,
    ur_value3               BIT NOT NULL DEFAULT 0,
    ur_value4               BIT NOT NULL DEFAULT 0,
    ur_value5               BIT NOT NULL DEFAULT 0
);

CREATE TABLE rps_emp (
    emp_id                  INT PRIMARY KEY,
    emp_code                TEXT COLLATE NOCASE,
    emp_name                TEXT COLLATE NOCASE,
    emp_middlename          TEXT COLLATE NOCASE,
    emp_lastname            TEXT COLLATE NOCASE
);

CREATE TABLE rps_store (
    store_id                INT PRIMARY KEY,
    cmp_id                  INT,
    store_name              TEXT COLLATE NOCASE,
    store_name_ar           TEXT COLLATE NOCASE,
    store_address           TEXT COLLATE NOCASE,
    store_address_ar        TEXT COLLATE NOCASE,
    store_vat               TEXT COLLATE NOCASE,
    store_vat_ar            TEXT COLLATE NOCASE,
    store_city              TEXT COLLATE NOCASE,
    store_city_ar           TEXT COLLATE NOCASE,
    store_country           TEXT COLLATE NOCASE,
    store_country_ar        TEXT COLLATE NOCASE,
    store_postcode          TEXT COLLATE NOCASE,
    store_postcode_ar       TEXT COLLATE NOCASE,
    store_tel               TEXT COLLATE NOCASE,
    store_fax               TEXT COLLATE NOCASE,
    store_email             TEXT COLLATE NOCASE,
    store_web               TEXT COLLATE NOCASE,
    store_docprefix         TEXT COLLATE NOCASE,
    cust_account            TEXT COLLATE NOCASE,
    store_cashaccount       TEXT COLLATE NOCASE,         -- = rps_chartofaccount.ch_code
    store_autopostfbr       INT DEFAULT 0,
    store_saleterms         TEXT COLLATE NOCASE,
    store_saletermsu        TEXT COLLATE NOCASE,
    store_couponvalidity    INT DEFAULT 0,               -- days
    store_nonntnsalelimit   INT DEFAULT 0,
    store_autosettaxpercent INT DEFAULT 0,
    store_barcodename       TEXT COLLATE NOCASE,
    store_priceinctax       INT DEFAULT 0,
    showorder               INT DEFAULT 0
);

-- ---------------------------------------------------------------------------------------------
-- Items and item lists
-- ---------------------------------------------------------------------------------------------

CREATE TABLE rps_item (
    item_pk                 INTEGER PRIMARY KEY AUTOINCREMENT,
    item_id                 INT,                         -- central item_idn (= item_pk for local items)
    item_code               TEXT COLLATE NOCASE,
    item_name               TEXT COLLATE NOCASE,
    item_name2              TEXT COLLATE NOCASE,         -- Arabic name
    item_unit               TEXT COLLATE NOCASE,
    item_desc               TEXT COLLATE NOCASE,
    item_barcode            TEXT COLLATE NOCASE,
    item_barcode1 TEXT COLLATE NOCASE, item_barcode2 TEXT COLLATE NOCASE, item_barcode3 TEXT COLLATE NOCASE,
    item_barcode4 TEXT COLLATE NOCASE, item_barcode5 TEXT COLLATE NOCASE, item_barcode6 TEXT COLLATE NOCASE,
    item_barcode7 TEXT COLLATE NOCASE, item_barcode8 TEXT COLLATE NOCASE, item_barcode9 TEXT COLLATE NOCASE,
    item_barcode10 TEXT COLLATE NOCASE, item_barcode11 TEXT COLLATE NOCASE, item_barcode12 TEXT COLLATE NOCASE,
    item_barcode13 TEXT COLLATE NOCASE, item_barcode14 TEXT COLLATE NOCASE,
    item_barcodemanual      INT NOT NULL DEFAULT 0,
    item_pic                BLOB,                        -- JPEG bytes
    cat_id                  INT DEFAULT 0,
    cat_pk                  INT DEFAULT 0,
    brand_pk                INT DEFAULT 0,
    itemgroup_id            INT DEFAULT 0,
    itemgroup_id2           INT DEFAULT 0,
    item_saleprice          CURRENCY DEFAULT 0,
    item_costprice          CURRENCY DEFAULT 0,
    item_tax                DECIMAL DEFAULT 0,           -- percent
    item_tax2               DECIMAL DEFAULT 0,           -- percent
    item_pctcode            TEXT COLLATE NOCASE,
    item_couponitem         INT NOT NULL DEFAULT 0,
    item_onsale             INT NOT NULL DEFAULT 0,
    item_disabled           INT NOT NULL DEFAULT 0,
    item_extra              INT NOT NULL DEFAULT 0,
    auxiliaryitem           BIT NOT NULL DEFAULT 0,
    item_rack               TEXT COLLATE NOCASE,
    item_reorderqty         DECIMAL,
    item_maxqty             DECIMAL,
    item_minqty             DECIMAL
);

CREATE TABLE rps_itemstore (
    its_id                  INTEGER PRIMARY KEY AUTOINCREMENT,
    item_id                 INT,
    item_pk                 INT,
    store_id                INT,
    items_saleprice         CURRENCY DEFAULT 0,
    items_maxdiscount       DECIMAL DEFAULT 0,           -- percent
    items_opqty             DECIMAL DEFAULT 0
);

CREATE TABLE rps_itemaux (
    aux_id                  INT PRIMARY KEY,
    item_code               TEXT COLLATE NOCASE,
    aux_item_code           TEXT COLLATE NOCASE,
    aux_freeqty             DECIMAL,
    cmp_id                  INT
);

CREATE TABLE rps_category2 (
    cat_pk                  INTEGER PRIMARY KEY AUTOINCREMENT,
    cat_id                  INT,
    cat_name                TEXT COLLATE NOCASE,
    cat_color               TEXT COLLATE NOCASE          -- "RRGGBB"
);

CREATE TABLE rps_itemgroup (                             -- read with select * by position: pk, id, name, printer, copies
    ig_pk                   INTEGER PRIMARY KEY AUTOINCREMENT,
    ig_id                   INT,
    ig_name                 TEXT COLLATE NOCASE,
    ig_printer              TEXT COLLATE NOCASE,
    ig_copies               INT DEFAULT 1
);

CREATE TABLE rps_brand  (brand_pk  INTEGER PRIMARY KEY AUTOINCREMENT, brand_id  INT, brand_name  TEXT COLLATE NOCASE);
CREATE TABLE rps_design (design_pk INTEGER PRIMARY KEY AUTOINCREMENT, design_id INT, design_name TEXT COLLATE NOCASE);
CREATE TABLE rps_color  (color_pk  INTEGER PRIMARY KEY AUTOINCREMENT, color_id  INT, color_name  TEXT COLLATE NOCASE);
CREATE TABLE rps_size   (size_pk   INTEGER PRIMARY KEY AUTOINCREMENT, size_id   INT, size_name   TEXT COLLATE NOCASE);

CREATE TABLE rps_counter (                               -- rows 1..10000, cross-joined to print N barcode labels
    c_id                    INT PRIMARY KEY
);

CREATE TABLE rps_promo (
    promo_id                INTEGER PRIMARY KEY AUTOINCREMENT,
    promo_code              TEXT COLLATE NOCASE,
    promo_name              TEXT COLLATE NOCASE,
    store_id                INT,
    promo_enabled           INT NOT NULL DEFAULT 1,      -- compared with 1
    promo_startdate         DATETIME,
    promo_enddate           DATETIME,
    promo_buy               INT DEFAULT 0,               -- buy this many of promo_item_id ...
    promo_get               INT DEFAULT 0,               -- ... get this many of item_id ...
    promo_getsame           TEXT COLLATE NOCASE,         -- ... or of the same item
    promo_getrate           CURRENCY DEFAULT 0           -- ... at this rate
);

CREATE TABLE rps_promoitem (
    pi_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    promo_id                INT,
    promo_item_id           INT,                         -- item bought (rps_item.item_id)
    item_id                 INT                          -- item given (rps_item.item_id)
);

-- ---------------------------------------------------------------------------------------------
-- Sale, customers, suppliers, coupons, hold, lookups
-- ---------------------------------------------------------------------------------------------

CREATE TABLE rps_sale (
    sale_id                 INTEGER PRIMARY KEY AUTOINCREMENT,
    cmp_id                  INT,
    emp_id                  INT,
    store_id                INT,
    sale_num                TEXT COLLATE NOCASE,
    sale_numn               INT,
    sale_date               DATETIME,
    sale_datetime           DATETIME DEFAULT (strftime('%Y-%m-%d %H:%M:%S', 'now', 'localtime')),
    cust_id                 INT DEFAULT 0,               -- rps_chartofaccount.ch_pk
    sale_status             TEXT COLLATE NOCASE DEFAULT 'S',   -- rps_salestatus.ss_code: S, SR, C
    currency_id             INT,
    sale_discountamt        CURRENCY DEFAULT 0,
    sale_discount100        DECIMAL DEFAULT 0,           -- percent
    sale_discountpromo      CURRENCY DEFAULT 0,
    sale_rcvdamt            CURRENCY DEFAULT 0,
    sale_paidcash           CURRENCY DEFAULT 0,
    sale_paidcashref        TEXT COLLATE NOCASE,
    sale_paidcard           CURRENCY DEFAULT 0,
    sale_paidvoucher        CURRENCY DEFAULT 0,
    sale_billamt            CURRENCY DEFAULT 0,
    user_loginname          TEXT COLLATE NOCASE,
    sm_id                   INT DEFAULT 0,
    t_id                    INT DEFAULT 0,               -- rps_table.t_id
    token_id                INT DEFAULT 0,
    sale_packing            INT DEFAULT 0,               -- rps_deliveryservice.ds_id
    sale_deliveron          DATETIME,
    sale_deliverontype      TEXT COLLATE NOCASE,
    dm_id                   INT DEFAULT 0,               -- rps_deliveryman.dm_id
    empeating               INT DEFAULT 0,               -- rps_deliveryman.dm_id of the employee eating
    instructions            TEXT COLLATE NOCASE,
    sale_remarks            TEXT COLLATE NOCASE,
    cust_name               TEXT COLLATE NOCASE,
    cust_address            TEXT COLLATE NOCASE,
    cust_cell               TEXT COLLATE NOCASE,
    cust_cnic               TEXT COLLATE NOCASE,
    cust_ntn                TEXT COLLATE NOCASE,
    sale_mfactor            INT NOT NULL DEFAULT 1,      -- 1 sale, -1 return
    sale_fs                 INT DEFAULT 0,
    sale_cancelled          INT NOT NULL DEFAULT 0,
    sale_servercancelled    INT NOT NULL DEFAULT 0,
    sale_cashierpaid        INT NOT NULL DEFAULT 0,
    sale_fbruploaded        INT NOT NULL DEFAULT 0,
    sale_fbrposted          INT NOT NULL DEFAULT 0,
    sale_fbrnum             TEXT COLLATE NOCASE,
    sale_priceinctax        INT DEFAULT 0,
    sale_vatpercent         DECIMAL DEFAULT 0,
    refsale_num             TEXT COLLATE NOCASE,
    ch_code                 TEXT COLLATE NOCASE,
    sale_k1token            INT DEFAULT 0,
    sale_k2token            INT DEFAULT 0
);

CREATE TABLE rps_saledetail (
    saled_id                INTEGER PRIMARY KEY AUTOINCREMENT,
    sale_id                 INT,
    item_id                 INT,
    cmp_id                  INT,
    saled_couponitem        INT NOT NULL DEFAULT 0,
    saled_qty               DECIMAL DEFAULT 0,
    saled_rate              CURRENCY DEFAULT 0,
    saled_value             CURRENCY DEFAULT 0,
    saled_discountamt       CURRENCY DEFAULT 0,
    saled_percent           DECIMAL DEFAULT 0,
    saled_status            TEXT COLLATE NOCASE,         -- 'D'
    promo_id                INT DEFAULT 0,
    saled_taxpercent        DECIMAL DEFAULT 0,
    saled_taxamt            CURRENCY DEFAULT 0,
    saled_finalvalue        CURRENCY DEFAULT 0,
    serialnum               TEXT COLLATE NOCASE,
    saled_extra             INT DEFAULT 0,
    saled_extrafree         INT DEFAULT 0,
    saled_parent_item       INT DEFAULT 0,
    itemgroup_id            INT DEFAULT 0,
    saled_remarks           TEXT COLLATE NOCASE,
    saled_uploaded          INT NOT NULL DEFAULT 0,
    saled_uploadedat        DATETIME
);

CREATE TABLE rps_salestatus (
    ss_code                 TEXT COLLATE NOCASE PRIMARY KEY,
    ss_name                 TEXT COLLATE NOCASE
);

CREATE TABLE rps_chartofaccount (                        -- accounts and customers (ch_type2 = 'cust')
    ch_pk                   INTEGER PRIMARY KEY AUTOINCREMENT,
    ch_id                   INT DEFAULT 0,               -- central a_chart.ch_id
    ch_code                 TEXT COLLATE NOCASE,
    ch_desc                 TEXT COLLATE NOCASE,
    ch_desc_ar              TEXT COLLATE NOCASE,
    ch_type                 TEXT COLLATE NOCASE,
    ch_type2                TEXT COLLATE NOCASE,
    ch_parent               TEXT COLLATE NOCASE,
    ch_opdr                 CURRENCY DEFAULT 0,
    ch_opcr                 CURRENCY DEFAULT 0,
    ch_ratetype             TEXT COLLATE NOCASE,
    ch_phonecell            TEXT COLLATE NOCASE,
    ch_mobile               TEXT COLLATE NOCASE,
    ch_mobile_ar            TEXT COLLATE NOCASE,
    ch_email                TEXT COLLATE NOCASE,
    ch_email_ar             TEXT COLLATE NOCASE,
    ch_address              TEXT COLLATE NOCASE,
    ch_address_ar           TEXT COLLATE NOCASE,
    ch_vat                  TEXT COLLATE NOCASE,
    ch_vat_ar               TEXT COLLATE NOCASE,
    ch_postcode             TEXT COLLATE NOCASE,
    ch_postcode_ar          TEXT COLLATE NOCASE,
    ch_city                 TEXT COLLATE NOCASE,
    ch_city_ar              TEXT COLLATE NOCASE,
    ch_country              TEXT COLLATE NOCASE,
    ch_country_ar           TEXT COLLATE NOCASE,
    ch_uploaded             INT NOT NULL DEFAULT 0,
    ch_downloaded           INT NOT NULL DEFAULT 0
);

CREATE TABLE rps_supplier (
    sup_pk                  INTEGER PRIMARY KEY AUTOINCREMENT,
    sup_id                  INT,
    sup_name                TEXT COLLATE NOCASE,
    sup_cell                TEXT COLLATE NOCASE,
    sup_email               TEXT COLLATE NOCASE,
    sup_city                TEXT COLLATE NOCASE,
    sup_address             TEXT COLLATE NOCASE,
    sup_remarks             TEXT COLLATE NOCASE,
    sup_tag                 TEXT COLLATE NOCASE
);

CREATE TABLE rps_coupon (
    coupon_pk               INTEGER PRIMARY KEY AUTOINCREMENT,
    coupon_num              TEXT COLLATE NOCASE,         -- doc prefix + yyMMdd + n [+ R]
    coupon_numn             INT,
    coupon_type             TEXT COLLATE NOCASE,
    coupon_amount           CURRENCY DEFAULT 0,
    coupon_date             DATETIME,
    coupon_date_used        DATETIME,
    coupon_validfrom        DATETIME,
    coupon_validto          DATETIME,
    coupon_status           TEXT COLLATE NOCASE,         -- A available, U used
    emp_id                  INT,
    store_id                INT,
    sale_num                TEXT COLLATE NOCASE,
    sale_num_used           TEXT COLLATE NOCASE,
    coupon_uploaded         INT NOT NULL DEFAULT 0
);

CREATE TABLE rps_hold (
    h_id                    INTEGER PRIMARY KEY AUTOINCREMENT,
    h_numn                  INT,
    h_date                  DATETIME,
    h_name                  TEXT COLLATE NOCASE,
    h_cellnum               TEXT COLLATE NOCASE
);

CREATE TABLE rps_holdd (
    hd_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    h_id                    INT,
    item_id                 INT,
    hd_qty                  DECIMAL DEFAULT 0,
    hd_finalvalue           CURRENCY DEFAULT 0
);

CREATE TABLE rps_serving (                               -- open table (restaurant) lines before billing
    sv_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    t_id                    INT,
    cmp_id                  INT,
    item_id                 INT,
    item_name               TEXT COLLATE NOCASE,
    item_unit               TEXT COLLATE NOCASE,
    item_qty                DECIMAL DEFAULT 0,
    item_unitprice          CURRENCY DEFAULT 0,
    item_discountamt        CURRENCY DEFAULT 0,
    item_taxamt             CURRENCY DEFAULT 0,
    item_finalvalue         CURRENCY DEFAULT 0,
    item_parentitem         INT DEFAULT 0,
    item_extra              INT DEFAULT 0,
    itemgroup_id            INT
);

CREATE TABLE rps_table (
    t_id                    INT PRIMARY KEY,
    t_name                  TEXT COLLATE NOCASE,
    t_showorder             INT,
    t_active                INT DEFAULT 1
);

CREATE TABLE rps_deliveryservice (
    ds_id                   INT PRIMARY KEY,
    ds_name                 TEXT COLLATE NOCASE,
    ds_showorder            INT
);

CREATE TABLE rps_deliveryman (
    dm_id                   INT PRIMARY KEY,             -- central e_emp.emp_code
    dm_name                 TEXT COLLATE NOCASE,
    dm_pic                  BLOB,
    dm_employee             INT DEFAULT 1
);

CREATE TABLE rps_instructions (
    si_pk                   INTEGER PRIMARY KEY AUTOINCREMENT,
    si_id                   INT,
    si_name                 TEXT COLLATE NOCASE
);

CREATE TABLE rps_saleman (
    sm_id                   INT PRIMARY KEY,
    sm_name                 TEXT COLLATE NOCASE,
    wh_id                   INT
);

CREATE TABLE rps_shift (
    shift_id                INT PRIMARY KEY,
    shift_startsat          DATETIME,                    -- time of day
    shift_endsat            DATETIME
);

CREATE TABLE rps_currency (
    currency_id             INTEGER PRIMARY KEY AUTOINCREMENT,
    currency_shortname      TEXT COLLATE NOCASE,
    currency_name           TEXT COLLATE NOCASE,
    currency_pointname      TEXT COLLATE NOCASE,
    currency_symbol         TEXT COLLATE NOCASE,
    currency_active         BIT NOT NULL DEFAULT 1,
    currency_crate          DECIMAL DEFAULT 1            -- exchange rate
);

CREATE TABLE rps_currencynote (
    cn_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    currency_id             INT,
    cn_amount               CURRENCY,
    cn_picture              BLOB,
    cn_type                 TEXT COLLATE NOCASE
);

-- Lists read only by cPopulateCombo (no live caller).
CREATE TABLE rps_itemunit     (itemunit_id INT PRIMARY KEY, itemunit_name TEXT COLLATE NOCASE, showorder INT);
CREATE TABLE rps_category     (uid INT PRIMARY KEY, sfullname TEXT COLLATE NOCASE, isort INT);
CREATE TABLE rps_department   (dept_id INT PRIMARY KEY, dept_name TEXT COLLATE NOCASE, showorder INT);
CREATE TABLE rps_hearabout    (ha_id INT PRIMARY KEY, ha_name TEXT COLLATE NOCASE, showorder INT);
CREATE TABLE rps_customertype (custtype_id INT PRIMARY KEY, custtype_name TEXT COLLATE NOCASE, showorder INT);

-- ---------------------------------------------------------------------------------------------
-- Vouchers, day closing, opening cash, reports
-- ---------------------------------------------------------------------------------------------

CREATE TABLE rps_gl (
    vch_pk                  INTEGER PRIMARY KEY AUTOINCREMENT,
    vch_id                  INT DEFAULT 0,
    vch_num                 INT,
    vch_date                DATETIME,
    vchtype_id              TEXT COLLATE NOCASE,         -- 'CPV' / 'CRV'
    vch_remarks             TEXT COLLATE NOCASE,
    u_loginname             TEXT COLLATE NOCASE
);

CREATE TABLE rps_gldetail (
    vchd_id                 INTEGER PRIMARY KEY AUTOINCREMENT,
    vch_pk                  INT,
    ch_pk                   INT,
    ch_code                 TEXT COLLATE NOCASE,
    gld_desc                TEXT COLLATE NOCASE,
    gld_dr                  CURRENCY DEFAULT 0,
    gld_cr                  CURRENCY DEFAULT 0,
    gld_uploaded            INT NOT NULL DEFAULT 0,
    gld_uploadedat          DATETIME
);

CREATE TABLE rps_dayclosing (
    dc_id                   INTEGER PRIMARY KEY AUTOINCREMENT,
    dc_date                 DATETIME,
    dc_num                  INT,
    dc_datetime             DATETIME,
    dc_remarks              TEXT COLLATE NOCASE,
    user_loginname          TEXT COLLATE NOCASE,
    dc_openingcash          CURRENCY DEFAULT 0,
    dc_closed               INT NOT NULL DEFAULT 0
);

CREATE TABLE rps_dayclosingd (
    dcd_id                  INTEGER PRIMARY KEY AUTOINCREMENT,
    dc_id                   INT,
    cn_id                   INT,
    cn_amount               CURRENCY,
    cn_count                INT DEFAULT 0,
    dcd_amount              CURRENCY DEFAULT 0
);

CREATE TABLE rps_expense (
    exp_id                  INTEGER PRIMARY KEY AUTOINCREMENT,
    dc_id                   INT,
    exp_date                DATETIME,
    exp_desc                TEXT COLLATE NOCASE,
    exp_amt                 CURRENCY DEFAULT 0
);

CREATE TABLE rps_openingcash (
    opc_date                DATETIME PRIMARY KEY,
    opc_cash                CURRENCY DEFAULT 0
);

CREATE TABLE rps_rep (
    rep_id                  INT PRIMARY KEY,
    rep_name                TEXT COLLATE NOCASE,
    rep_file                TEXT COLLATE NOCASE,         -- .rpt in StartupPath
    rep_param               TEXT COLLATE NOCASE,         -- +D+ dates, +S+ store, +I+ item, +C+ customer, +SN+ sale no., +Q+ qty, +JN+/+JS+ job
    rep_lang                TEXT COLLATE NOCASE,         -- g_Lang: 'eng' / 'ar'
    rep_active              INT NOT NULL DEFAULT 1,
    rep_showorder           INT DEFAULT 0
);

-- ---------------------------------------------------------------------------------------------
-- Saved queries
-- ---------------------------------------------------------------------------------------------

-- Promotions per bought item; column 12 is the given item (read by position).
CREATE VIEW rps_promo_vu AS
SELECT p.promo_id, p.promo_code, p.promo_name, p.store_id, p.promo_enabled,
       p.promo_startdate, p.promo_enddate, p.promo_buy, p.promo_get, p.promo_getsame, p.promo_getrate,
       pi.promo_item_id, pi.item_id
FROM rps_promo AS p INNER JOIN rps_promoitem AS pi ON pi.promo_id = p.promo_id;

-- Voucher lines with the account code, for the upload to the central ledger.
CREATE VIEW rps_gl_n2_vu AS
SELECT gl.vch_pk, gl.vch_date, gl.vchtype_id, gl.vch_num, gld.vchd_id, gld.ch_pk, ch.ch_code,
       gld.gld_desc, gld.gld_dr, gld.gld_cr, gld.gld_uploaded
FROM (rps_gl AS gl INNER JOIN rps_gldetail AS gld ON gl.vch_pk = gld.vch_pk)
     LEFT JOIN rps_chartofaccount AS ch ON gld.ch_pk = ch.ch_pk;

-- Sales and returns with their net amount and status name ('Sale' / 'Sale Return'), for the FBR screen.
CREATE VIEW rps_sale_nn4_vu AS
SELECT s.sale_id, s.sale_num, s.sale_datetime, s.cust_name,
       x.saled_finalvalue - s.sale_discountamt AS sale_amt,
       s.sale_paidcash, s.sale_paidvoucher, s.sale_paidcard, ss.ss_name AS sale_status,
       s.sale_mfactor * (x.saled_finalvalue - s.sale_discountamt) AS sale_amt2,
       s.sale_discountamt, s.sale_fbruploaded
FROM (rps_sale AS s INNER JOIN rps_salestatus AS ss ON s.sale_status = ss.ss_code)
     INNER JOIN (SELECT sale_id, SUM(saled_finalvalue) AS saled_finalvalue
                 FROM rps_saledetail GROUP BY sale_id) AS x ON s.sale_id = x.sale_id
WHERE s.sale_status IN ('S', 'SR');

-- Stock movement per store and item from sales and returns (add rps_itemstore.items_opqty for stock).
CREATE VIEW rps_trnstore_vu AS
SELECT s.store_id, sd.item_id, -SUM(sd.saled_qty * s.sale_mfactor) AS a_qty
FROM rps_sale AS s INNER JOIN rps_saledetail AS sd ON s.sale_id = sd.sale_id
WHERE s.sale_cancelled = 0 AND s.sale_status IN ('S', 'SR')
GROUP BY s.store_id, sd.item_id;

-- ---------------------------------------------------------------------------------------------
-- Rows of a fresh database (users, PC rows, stores and items come from the central server)
-- ---------------------------------------------------------------------------------------------

INSERT INTO rps_config (config_id, cfg_trndate, sale_lastclosedat)
VALUES (1, strftime('%Y-%m-%d 00:00:00', 'now', 'localtime'), strftime('%Y-%m-%d 00:00:00', 'now', 'localtime'));

-- One object per right the code checks; o_id/o_tag = the acs_users.u_flagN number.
INSERT INTO acs_objects (o_id, o_name, o_namea, o_tag, o_active) VALUES
    (3,  'Sale Return',              'مرتجع المبيعات',            '3',  1),
    (4,  'Bill Discount',            'خصم الفاتورة',              '4',  1),
    (8,  'Print Invoice',            'طباعة الفاتورة',            '8',  1),
    (10, 'Save Sale',                'حفظ البيع',                 '10', 1),
    (11, 'Post to FBR',              'الترحيل إلى FBR',           '11', 1),
    (12, 'Auto-set Tax Percent',     'ضبط نسبة الضريبة تلقائيا',  '12', 1),
    (14, 'Change Sales Report Dates', 'تغيير تواريخ تقرير المبيعات', '14', 1),
    (19, 'Save Item',                'حفظ الصنف',                 '19', 1),
    (20, 'Edit Item',                'تعديل الصنف',               '20', 1);

INSERT INTO rps_salestatus (ss_code, ss_name) VALUES ('S', 'Sale'), ('SR', 'Sale Return'), ('C', 'Cancelled');

INSERT INTO rps_currency (currency_id, currency_shortname, currency_name, currency_pointname, currency_symbol, currency_active, currency_crate)
VALUES (1, 'SAR', 'Saudi Riyal', 'Halala', 'SR', 1, 1);
INSERT INTO rps_currencynote (currency_id, cn_amount, cn_type) VALUES
    (1, 1, 'Note'), (1, 5, 'Note'), (1, 10, 'Note'), (1, 50, 'Note'), (1, 100, 'Note'), (1, 500, 'Note');

-- The sale screen falls back to the first customer row when none is selected.
INSERT INTO rps_chartofaccount (ch_pk, ch_id, ch_code, ch_desc, ch_desc_ar, ch_type2, ch_uploaded, ch_downloaded)
VALUES (1, 0, '', 'Walk-in Customer', 'عميل نقدي', 'cust', 1, 0);

INSERT INTO rps_rep (rep_id, rep_name, rep_file, rep_param, rep_lang, rep_active, rep_showorder) VALUES
    (1, 'Day Closing',      'DayClosing.rpt',         '+D+',   'eng', 1, 1),
    (2, 'Sales Report',     'rpt_Sale_N1.rpt',        '+D+',   'eng', 1, 2),
    (3, 'Tax Report',       'rptTax.rpt',             '+D+',   'eng', 1, 3),
    (4, 'Barcode Labels',   'rptBarcode.rpt',         '+I++Q+', 'eng', 1, 4),
    (5, 'إقفال اليوم',      'DayClosing.rpt',         '+D+',   'ar',  1, 1),
    (6, 'تقرير المبيعات',   'rpt_Sale_N1.rpt',        '+D+',   'ar',  1, 2),
    (7, 'ملصقات الباركود',  'rptBarcode.rpt',         '+I++Q+', 'ar',  1, 3);

INSERT INTO rps_counter (c_id)
WITH RECURSIVE n(c) AS (SELECT 1 UNION ALL SELECT c + 1 FROM n WHERE c < 10000)
SELECT c FROM n;

COMMIT;
