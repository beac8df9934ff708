-- Central database seed (stand-in for the central MySQL server's master data). One company, one
-- store with its two accounts, and two users. The PC registration row is added by start.sh,
-- because whpc_name must equal this machine's host name. Loaded after schema.sql.

INSERT INTO acs_cmp (cmp_id, cmp_name, cmp_shortname, cmp_chartcode_c, cmp_datefrom, cmp_dateto)
VALUES (1, 'Test Company', 'TST', '01-02-001-',
        CURDATE() - INTERVAL 5 YEAR, CURDATE() + INTERVAL 5 YEAR);

INSERT INTO i_whouse (wh_id, cmp_id, wh_name, wh_name_ar, wh_address, wh_address_ar,
  wh_vatnum, wh_vatnumber_ar, wh_city, wh_city_ar, wh_country, wh_country_ar,
  wh_postalcode, wh_postalcode_ar, wh_phone, wh_web, wh_docprefix, cust_account, cash_account,
  wh_autopostfbr, wh_saleterms, wh_saletermsu, wh_couponvalidity, wh_nonntnsalelimit,
  wh_autosettaxpercent, wh_barcodename, wh_priceinctax,
  zsup_id, zsup_streetname, zsup_buildingnumber, zsup_plotidentification, zsup_citysubdivision,
  zsup_cityname, zsup_postalzone, zsup_countrysubentity, zsup_countryidcode, zsup_companyid,
  zsup_regname)
VALUES (1, 1, 'Main Store', 'المتجر الرئيسي', '1 Test Street', '1 شارع الاختبار',
  '1234567-8', '١٢٣٤٥٦٧-٨', 'Lahore', 'لاهور', 'Pakistan', 'باكستان',
  '54000', '٥٤٠٠٠', '+92 42 0000000', 'www.example.com', 'MS', '01-02-001-0001', '01-01-001-0001',
  1, 'Goods once sold are not taken back.', 'Goods once sold are not taken back.', 60, 50000,
  0, 'Main Store', 0,
  '1', 'Test Street', '1', '0000', 'Centre',
  'Lahore', '54000', 'Punjab', 'PK', '1234567',
  'Test Company');

-- The store's cash account and walk-in customer account (14-character codes).
INSERT INTO a_chart (ch_id, cmp_id, ch_code, ch_desc, ch_type_form, rate_type, cust_name_ar)
VALUES (1, 1, '01-01-001-0001', 'Cash in hand - Main Store', 's', '1', 'النقدية'),
       (2, 1, '01-02-001-0001', 'Walk-in customer', 'c', '1', 'عميل نقدي');

-- Users: login admin / password admin123 (all rights); login disabled / password disabled123
-- (U_disabled 1). u_password = lowercase hex MD5, as myMD5 computes it.
INSERT INTO u_user (U_ID, u_login, u_password, U_disabled, u_logindatefrom, u_logindateto,
  wh_id, cmpid, u_namefirst,
  u_Flag1, u_Flag2, u_Flag3, u_Flag4, u_Flag5, u_Flag6, u_Flag7, u_Flag8, u_Flag9, u_Flag10,
  u_Flag11, u_Flag12, u_Flag13, u_Flag14, u_Flag15, u_Flag16, u_Flag17, u_Flag18, u_Flag19, u_Flag20,
  u_Flag21, u_Flag22, u_Flag23, u_Flag24, u_Flag25, u_Flag26, u_Flag27, u_Flag28, u_Flag29, u_Flag30)
VALUES
  (1, 'admin', MD5('admin123'), 0, CURDATE() - INTERVAL 5 YEAR, CURDATE() + INTERVAL 5 YEAR,
   1, 1, 'Admin',
   1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1),
  (2, 'disabled', MD5('disabled123'), 1, CURDATE() - INTERVAL 5 YEAR, CURDATE() + INTERVAL 5 YEAR,
   1, 1, 'Disabled',
   1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1);
