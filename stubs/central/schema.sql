-- Central database schema (MariaDB 10.11). Stand-in for the central MySQL server the program
-- reaches through myCon (modGlobals.ConnectToMySql). Holds every table and column that src reads
-- or writes there. Loaded by start.sh into the database `<DB_NAME>`.
-- Flags and switches are INT, not TINYINT(1): MySql.Data would hand TINYINT(1) back as Boolean,
-- and the code pastes these values into local SQL text with String.Format.

-- Companies (Upload_PCInfo join, Upload_Cust/Download_Cust customer code prefix)
CREATE TABLE acs_cmp (
  cmp_id          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_name        VARCHAR(100) NULL,
  cmp_shortname   VARCHAR(20) NULL,
  cmp_chartcode_c VARCHAR(20) NULL,
  cmp_datefrom    DATE NULL,
  cmp_dateto      DATE NULL
);

-- PC registrations (Upload_PCInfo). A new PC inserts only name and serials: it is pending
-- (whpc_active 0) until someone activates it. The numbers the local INSERT/UPDATE paste unquoted
-- (ids, whpc_active, whpc_fbrposid, whpc_uploadinterval) are NOT NULL with defaults.
CREATE TABLE i_whousepc (
  whpc_id             INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_id              INT NOT NULL DEFAULT 0,
  wh_id               INT NOT NULL DEFAULT 0,
  whpc_docprefix      VARCHAR(10) NULL,
  whpc_name           VARCHAR(100) NOT NULL,
  whpc_boardserial    VARCHAR(100) NULL,
  whpc_hddserial      VARCHAR(100) NULL,
  whpc_active         INT NOT NULL DEFAULT 0,
  whpc_validfrom      DATE NULL,
  whpc_validto        DATE NULL,
  whpc_insertedat     DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  whpc_remarks        VARCHAR(255) NULL,
  whpc_fbrposid       BIGINT NOT NULL DEFAULT 0,
  whpc_fbrusin        VARCHAR(50) NULL,
  whpc_fbrurl         VARCHAR(255) NULL,
  whpc_uploadinterval INT NOT NULL DEFAULT 0,
  KEY ix_whpc_name (whpc_name)
);

-- Central users (Download_user). u_password is the lowercase hex MD5 of the password.
CREATE TABLE u_user (
  U_ID            INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  u_login         VARCHAR(50) NOT NULL,
  u_password      VARCHAR(32) NOT NULL,
  U_disabled      INT NOT NULL DEFAULT 0,
  u_logindatefrom DATE NULL,
  u_logindateto   DATE NULL,
  wh_id           INT NOT NULL DEFAULT 0,
  cmpid           INT NOT NULL DEFAULT 0,
  u_namefirst     VARCHAR(100) NULL,
  u_Flag1  INT NULL DEFAULT 0, u_Flag2  INT NULL DEFAULT 0, u_Flag3  INT NULL DEFAULT 0,
  u_Flag4  INT NULL DEFAULT 0, u_Flag5  INT NULL DEFAULT 0, u_Flag6  INT NULL DEFAULT 0,
  u_Flag7  INT NULL DEFAULT 0, u_Flag8  INT NULL DEFAULT 0, u_Flag9  INT NULL DEFAULT 0,
  u_Flag10 INT NULL DEFAULT 0, u_Flag11 INT NULL DEFAULT 0, u_Flag12 INT NULL DEFAULT 0,
  u_Flag13 INT NULL DEFAULT 0, u_Flag14 INT NULL DEFAULT 0, u_Flag15 INT NULL DEFAULT 0,
  u_Flag16 INT NULL DEFAULT 0, u_Flag17 INT NULL DEFAULT 0, u_Flag18 INT NULL DEFAULT 0,
  u_Flag19 INT NULL DEFAULT 0, u_Flag20 INT NULL DEFAULT 0, u_Flag21 INT NULL DEFAULT 0,
  u_Flag22 INT NULL DEFAULT 0, u_Flag23 INT NULL DEFAULT 0, u_Flag24 INT NULL DEFAULT 0,
  u_Flag25 INT NULL DEFAULT 0, u_Flag26 INT NULL DEFAULT 0, u_Flag27 INT NULL DEFAULT 0,
  u_Flag28 INT NULL DEFAULT 0, u_Flag29 INT NULL DEFAULT 0, u_Flag30 INT NULL DEFAULT 0,
  UNIQUE KEY ux_u_login (u_login)
);

-- Stores (Download_Store, Download_Chart, frmShowStock, frmItemOnline). zsup_* only appear in
-- overwritten SQL.
CREATE TABLE i_whouse (
  wh_id                INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_id               INT NOT NULL DEFAULT 0,
  wh_name              VARCHAR(100) NULL,
  wh_name_ar           VARCHAR(100) NULL,
  wh_address           VARCHAR(255) NULL,
  wh_address_ar        VARCHAR(255) NULL,
  wh_vatnum            VARCHAR(50) NULL,
  wh_vatnumber_ar      VARCHAR(50) NULL,
  wh_city              VARCHAR(50) NULL,
  wh_city_ar           VARCHAR(50) NULL,
  wh_country           VARCHAR(50) NULL,
  wh_country_ar        VARCHAR(50) NULL,
  wh_postalcode        VARCHAR(20) NULL,
  wh_postalcode_ar     VARCHAR(20) NULL,
  wh_phone             VARCHAR(50) NULL,
  wh_web               VARCHAR(100) NULL,
  wh_docprefix         VARCHAR(10) NULL,
  cust_account         VARCHAR(20) NULL,
  cash_account         VARCHAR(20) NULL,
  wh_autopostfbr       INT NOT NULL DEFAULT 0,
  wh_saleterms         TEXT NULL,
  wh_saletermsu        TEXT NULL,
  wh_couponvalidity    INT NOT NULL DEFAULT 60,
  wh_nonntnsalelimit   BIGINT NOT NULL DEFAULT 50000,
  wh_autosettaxpercent INT NOT NULL DEFAULT 0,
  wh_barcodename       VARCHAR(50) NULL,
  wh_priceinctax       INT NOT NULL DEFAULT 0,
  zsup_id                 VARCHAR(50) NULL,
  zsup_streetname         VARCHAR(100) NULL,
  zsup_buildingnumber     VARCHAR(20) NULL,
  zsup_plotidentification VARCHAR(20) NULL,
  zsup_citysubdivision    VARCHAR(100) NULL,
  zsup_cityname           VARCHAR(100) NULL,
  zsup_postalzone         VARCHAR(20) NULL,
  zsup_countrysubentity   VARCHAR(100) NULL,
  zsup_countryidcode      VARCHAR(5) NULL,
  zsup_companyid          VARCHAR(50) NULL,
  zsup_regname            VARCHAR(100) NULL
);

-- Restaurant tables (Download_Table)
CREATE TABLE i_table (
  table_id        INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  table_name      VARCHAR(50) NOT NULL,
  table_showorder INT NOT NULL DEFAULT 0,
  table_active    INT NOT NULL DEFAULT 1,
  wh_id           INT NOT NULL DEFAULT 0,
  cmp_id          INT NOT NULL DEFAULT 0
);

-- Delivery services (Download_DeliveryService)
CREATE TABLE i_deliveryservice (
  ds_id        INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ds_name      VARCHAR(50) NOT NULL,
  ds_showorder INT NOT NULL DEFAULT 0,
  cmp_id       INT NOT NULL DEFAULT 0
);

-- Sale instructions (Download_Instructions)
CREATE TABLE i_instruction (
  si_id     INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  si_detail VARCHAR(255) NOT NULL,
  cmp_id    INT NOT NULL DEFAULT 0
);

-- Employees / delivery men (Download_DeliveryMan). emp_designation 3 = not an employee.
CREATE TABLE e_emp (
  emp_id          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  emp_code        VARCHAR(20) NOT NULL,
  emp_Name        VARCHAR(100) NULL,
  emp_designation INT NOT NULL DEFAULT 0,
  cmp_id          INT NOT NULL DEFAULT 0
);

-- Salesmen (Download_Saleman)
CREATE TABLE i_saleman (
  sm_id   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  sm_name VARCHAR(100) NOT NULL,
  wh_id   INT NOT NULL DEFAULT 0
);

-- Coupons (Download_Coupon); i_coupon2 lists the stores a coupon still has to go to and is
-- deleted row by row once downloaded.
CREATE TABLE i_coupon (
  coupon_num       VARCHAR(30) NOT NULL PRIMARY KEY,
  coupon_numn      BIGINT NOT NULL DEFAULT 0,
  coupon_status    VARCHAR(5) NOT NULL DEFAULT 'N',
  coupon_amount    DECIMAL(14,2) NOT NULL DEFAULT 0,
  coupon_date      DATE NULL,
  coupon_date_used DATE NULL,
  coupon_validfrom DATE NULL,
  coupon_validto   DATE NULL,
  sale_num         VARCHAR(30) NULL,
  sale_num_used    VARCHAR(30) NULL,
  store_id         INT NOT NULL DEFAULT 0,
  emp_id           INT NOT NULL DEFAULT 0,
  coupon_type      VARCHAR(10) NULL
);

CREATE TABLE i_coupon2 (
  coupon_num VARCHAR(30) NOT NULL,
  wh_id      INT NOT NULL,
  PRIMARY KEY (coupon_num, wh_id)
);

-- Chart of accounts (Download_COA, Upload_Cust, Download_Chart, Download_Cust). Customer codes
-- are 14 characters and start with acs_cmp.cmp_chartcode_c.
CREATE TABLE a_chart (
  ch_id                  INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_id                 INT NOT NULL DEFAULT 0,
  ch_code                VARCHAR(20) NULL,
  ch_desc                VARCHAR(150) NULL,
  ch_type_form           VARCHAR(2) NULL,
  rate_type              VARCHAR(5) NULL,
  cust_name_ar           VARCHAR(150) NULL,
  cellno                 VARCHAR(50) NULL,
  customer_cellno_ar     VARCHAR(50) NULL,
  email                  VARCHAR(100) NULL,
  ch_address             VARCHAR(255) NULL,
  ch_address_ar          VARCHAR(255) NULL,
  ch_vattax              VARCHAR(50) NULL,
  ch_vattax_ar           VARCHAR(50) NULL,
  customer_postalcode    VARCHAR(20) NULL,
  customer_postalcode_ar VARCHAR(20) NULL,
  customer_city          VARCHAR(50) NULL,
  customer_city_ar       VARCHAR(50) NULL,
  customer_country       VARCHAR(50) NULL,
  customer_country_ar    VARCHAR(50) NULL,
  KEY ix_ch_code (cmp_id, ch_code)
);

-- Vouchers (Upload_Vch)
CREATE TABLE a_gl (
  vch_id   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_id   INT NOT NULL DEFAULT 0,
  vch_date DATE NULL,
  vch_num  INT NOT NULL DEFAULT 0,
  vt_id    VARCHAR(10) NULL,
  wh_id    INT NOT NULL DEFAULT 0
);

CREATE TABLE a_gld (
  gld_id   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  cmp_id   INT NOT NULL DEFAULT 0,
  vch_id   INT NOT NULL,
  ch_code  VARCHAR(20) NULL,
  gld_desc VARCHAR(255) NULL,
  gld_dr   DECIMAL(14,2) NOT NULL DEFAULT 0,
  gld_cr   DECIMAL(14,2) NOT NULL DEFAULT 0,
  wh_id    INT NOT NULL DEFAULT 0,
  KEY ix_gld_vch (vch_id)
);

-- Sales and returns (Upload_Sale, Upload_SaleReturn, DeleteCanceld). Upload_Sale writes
-- `discoutrate` to both headers; Upload_SaleReturn writes `discountrate` to i_rsale.
CREATE TABLE i_sale (
  trn            INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ch_code        VARCHAR(20) NULL,
  saledate       DATE NULL,
  saledatetime   DATETIME NULL,
  sm_id          INT NULL,
  wh_id          INT NOT NULL DEFAULT 0,
  cmp_id         INT NOT NULL DEFAULT 0,
  discoutrate    DECIMAL(14,4) NULL,
  discountamount DECIMAL(14,2) NULL,
  invoicenum     VARCHAR(30) NULL,
  salenum        INT NULL,
  p_cash         DECIMAL(14,2) NULL,
  p_ccard        DECIMAL(14,2) NULL,
  p_coupen       DECIMAL(14,2) NULL,
  KEY ix_sale_inv (invoicenum)
);

CREATE TABLE i_rsale (
  trn            INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  ch_code        VARCHAR(20) NULL,
  saledate       DATE NULL,
  saledatetime   DATETIME NULL,
  sm_id          INT NULL,
  wh_id          INT NOT NULL DEFAULT 0,
  cmp_id         INT NOT NULL DEFAULT 0,
  discoutrate    DECIMAL(14,4) NULL,
  discountrate   DECIMAL(14,4) NULL,
  discountamount DECIMAL(14,2) NULL,
  invoicenum     VARCHAR(30) NULL,
  salenum        INT NULL,
  p_cash         DECIMAL(14,2) NULL,
  p_ccard        DECIMAL(14,2) NULL,
  p_coupen       DECIMAL(14,2) NULL,
  KEY ix_rsale_inv (invoicenum)
);

CREATE TABLE i_saled (
  saled_id          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  trn               INT NOT NULL,
  it_id             INT NULL,
  item_id           VARCHAR(30) NULL,
  qty               DECIMAL(14,3) NOT NULL DEFAULT 0,
  rate              DECIMAL(14,2) NOT NULL DEFAULT 0,
  value             DECIMAL(14,2) NOT NULL DEFAULT 0,
  cmp_id            INT NOT NULL DEFAULT 0,
  promo_id          INT NULL,
  saled_discountamt DECIMAL(14,2) NULL,
  serialno          VARCHAR(50) NULL,
  KEY ix_saled_trn (trn)
);

CREATE TABLE i_rsaled (
  saled_id          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  trn               INT NOT NULL,
  it_id             INT NULL,
  item_id           VARCHAR(30) NULL,
  qty               DECIMAL(14,3) NOT NULL DEFAULT 0,
  rate              DECIMAL(14,2) NOT NULL DEFAULT 0,
  value             DECIMAL(14,2) NOT NULL DEFAULT 0,
  cmp_id            INT NOT NULL DEFAULT 0,
  promo_id          INT NULL,
  saled_discountamt DECIMAL(14,2) NULL,
  serialno          VARCHAR(50) NULL,
  KEY ix_rsaled_trn (trn)
);

-- Items (DownloaderFRM, frmItemOnline, frmImportX, frmShowStock). item_idn is the numeric key
-- (local item_id), Item_id the item code (local item_code). Values DownloaderFRM pastes unquoted
-- into the local INSERT are NOT NULL.
CREATE TABLE i_itemcategory (
  itemcategory_id    INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  itemcategory_name  VARCHAR(100) NOT NULL,
  itemcategory_color VARCHAR(20) NULL,
  cmp_id             INT NOT NULL DEFAULT 0
);

CREATE TABLE i_itemgroup (
  itemgroup_id   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  itemgroup_name VARCHAR(100) NOT NULL,
  cmp_id         INT NOT NULL DEFAULT 0
);

CREATE TABLE i_item (
  item_idn          INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  Item_id           VARCHAR(30) NOT NULL,
  cmp_id            INT NOT NULL DEFAULT 0,
  item_Name         VARCHAR(150) NULL,
  item_name_ar      VARCHAR(150) NULL,
  item_unit         VARCHAR(20) NULL,
  barcode           VARCHAR(50) NULL,
  barcode_1  VARCHAR(50) NULL, barcode_2  VARCHAR(50) NULL, barcode_3  VARCHAR(50) NULL,
  barcode_4  VARCHAR(50) NULL, barcode_5  VARCHAR(50) NULL, barcode_6  VARCHAR(50) NULL,
  barcode_7  VARCHAR(50) NULL, barcode_8  VARCHAR(50) NULL, barcode_9  VARCHAR(50) NULL,
  barcode_10 VARCHAR(50) NULL, barcode_11 VARCHAR(50) NULL, barcode_12 VARCHAR(50) NULL,
  barcode_13 VARCHAR(50) NULL, barcode_14 VARCHAR(50) NULL,
  itemcategory_id   INT NOT NULL DEFAULT 0,
  itemgroup_id      INT NULL DEFAULT 0,
  item_costprice    DECIMAL(14,2) NULL DEFAULT 0,
  item_couponitem   INT NOT NULL DEFAULT 0,
  item_pctcode      VARCHAR(20) NULL,
  item_tax          DECIMAL(6,2) NOT NULL DEFAULT 0,
  item_status       INT NOT NULL DEFAULT 0,
  item_discountable INT NOT NULL DEFAULT 1,
  i_rawmaterial     INT NOT NULL DEFAULT 0,
  item_fromoutlet   INT NOT NULL DEFAULT 0,
  item_remarks      VARCHAR(255) NULL,
  item_createduser  VARCHAR(50) NULL,
  UNIQUE KEY ux_item_code (cmp_id, Item_id),
  KEY ix_item_barcode (barcode)
);

-- Item per store: price, discount, opening stock, rack.
CREATE TABLE i_itemd (
  itemd_id       INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  item_id        VARCHAR(30) NOT NULL,
  cmp_id         INT NOT NULL DEFAULT 0,
  wh_id          INT NOT NULL DEFAULT 0,
  item_saleprice DECIMAL(14,2) NOT NULL DEFAULT 0,
  Item_discount  DECIMAL(14,2) NULL DEFAULT 0,
  item_opqty     DECIMAL(14,3) NOT NULL DEFAULT 0,
  rack_id        INT NULL,
  KEY ix_itemd (cmp_id, item_id, wh_id)
);

CREATE TABLE i_itemauxiliary (
  itemauxiliary_id INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  item_id          VARCHAR(30) NOT NULL,
  auxiliaryitem    VARCHAR(30) NOT NULL,
  auxiliaryitemqty DECIMAL(14,3) NOT NULL DEFAULT 1,
  cmp_id           INT NOT NULL DEFAULT 0
);

CREATE TABLE i_rack (
  rack_id   INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  rack_name VARCHAR(50) NOT NULL,
  cmp_id    INT NOT NULL DEFAULT 0
);

-- Stock movements per store and item code (frmShowStock adds them to i_itemd.item_opqty):
-- sales take stock out, returns put it back.
CREATE VIEW i_trn_vu AS
  SELECT s.wh_id, d.item_id, d.cmp_id, -d.qty AS qty2
    FROM i_sale AS s INNER JOIN i_saled AS d ON d.trn = s.trn
  UNION ALL
  SELECT s.wh_id, d.item_id, d.cmp_id, d.qty AS qty2
    FROM i_rsale AS s INNER JOIN i_rsaled AS d ON d.trn = s.trn;
