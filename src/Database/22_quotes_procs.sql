-- Procedures of the quotes, item catalogue and their look-ups (clsDatabaseFunctions, dsQuotes.vb).
-- Names and codes looked up by their whole text match as SQL Server compares them (case aside).
-- Parameters carry the column names, so each body resolves a bare name to the parameter
-- (#variable_conflict use_variable) and qualifies every column.

-- ---------- Stage, payment, referral, lead time, warranty, status ----------

CREATE OR REPLACE FUNCTION sprocSELECTStage(stagedescription varchar)
RETURNS TABLE("StageID" integer, "StageDescription" varchar, "StageIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.stageid, s.stagedescription, s.stageisactive FROM stage s
        WHERE stagedescription = '' OR lower(s.stagedescription) = lower(stagedescription) ORDER BY s.stageid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTStageByStageID(stageid integer)
RETURNS TABLE("StageID" integer, "StageDescription" varchar, "StageIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.stageid, s.stagedescription, s.stageisactive FROM stage s WHERE s.stageid = stageid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTStage(stagedescription varchar, stageisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO stage (stagedescription, stageisactive) VALUES (stagedescription, stageisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEStage(stageid integer, stagedescription varchar, stageisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE stage s SET stagedescription = stagedescription, stageisactive = stageisactive WHERE s.stageid = stageid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTPayment(paymentdescription varchar)
RETURNS TABLE("PaymentID" integer, "PaymentDescription" varchar, "PaymentIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.paymentid, p.paymentdescription, p.paymentisactive FROM payment p
        WHERE paymentdescription = '' OR lower(p.paymentdescription) = lower(paymentdescription) ORDER BY p.paymentid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTPaymentByPaymentID(paymentid integer)
RETURNS TABLE("PaymentID" integer, "PaymentDescription" varchar, "PaymentIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT p.paymentid, p.paymentdescription, p.paymentisactive FROM payment p WHERE p.paymentid = paymentid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTPayment(paymentdescription varchar, paymentisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO payment (paymentdescription, paymentisactive) VALUES (paymentdescription, paymentisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEPayment(paymentid integer, paymentdescription varchar, paymentisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE payment p SET paymentdescription = paymentdescription, paymentisactive = paymentisactive WHERE p.paymentid = paymentid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTReferral(referraldescription varchar)
RETURNS TABLE("ReferralID" integer, "ReferralDescription" varchar, "ReferralIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT r.referralid, r.referraldescription, r.referralisactive FROM referral r
        WHERE referraldescription = '' OR lower(r.referraldescription) = lower(referraldescription) ORDER BY r.referralid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTReferralByReferralID(referralid integer)
RETURNS TABLE("ReferralID" integer, "ReferralDescription" varchar, "ReferralIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT r.referralid, r.referraldescription, r.referralisactive FROM referral r WHERE r.referralid = referralid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTReferral(referraldescription varchar, referralisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO referral (referraldescription, referralisactive) VALUES (referraldescription, referralisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEReferral(referralid integer, referraldescription varchar, referralisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE referral r SET referraldescription = referraldescription, referralisactive = referralisactive WHERE r.referralid = referralid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTLeadTime()
RETURNS TABLE("LeadTimeID" integer, "LeadTimeDescription" varchar, "LeadTimeIsActive" boolean) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT l.leadtimeid, l.leadtimedescription, l.leadtimeisactive FROM leadtime l ORDER BY l.leadtimeid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTLeadTimeByLeadTimeID(leadtimeid integer)
RETURNS TABLE("LeadTimeID" integer, "LeadTimeDescription" varchar, "LeadTimeIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT l.leadtimeid, l.leadtimedescription, l.leadtimeisactive FROM leadtime l WHERE l.leadtimeid = leadtimeid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTLeadTime(leadtimedescription varchar, leadtimeisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO leadtime (leadtimedescription, leadtimeisactive) VALUES (leadtimedescription, leadtimeisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATELeadTime(leadtimeid integer, leadtimedescription varchar, leadtimeisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE leadtime l SET leadtimedescription = leadtimedescription, leadtimeisactive = leadtimeisactive WHERE l.leadtimeid = leadtimeid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTWarranty(warrantydescription varchar)
RETURNS TABLE("WarrantyID" integer, "WarrantyDescription" varchar, "WarrantyIsActive" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT w.warrantyid, w.warrantydescription, w.warrantyisactive FROM warranty w
        WHERE warrantydescription = '' OR lower(w.warrantydescription) = lower(warrantydescription) ORDER BY w.warrantyid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTWarranty(warrantydescription varchar, warrantyisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO warranty (warrantydescription, warrantyisactive) VALUES (warrantydescription, warrantyisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTStatus(statusname varchar)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO status (statusname) VALUES (statusname);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTvwStatus(statusname varchar)
RETURNS TABLE("StatusID" integer, "StatusName" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.statusid, s.statusname FROM status s WHERE lower(s.statusname) = lower(statusname);
END $$;

-- ---------- Employee contacts ----------

CREATE OR REPLACE FUNCTION sprocSELECTQuoteUserContactByUserID(userid integer)
RETURNS TABLE("UserContactID" integer, "UserID" integer, "ContactID" integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT u.usercontactid, u.userid, u.contactid FROM usercontact u WHERE u.userid = userid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTEmployeeContact()
RETURNS TABLE("UserContactID" integer, "ContactID" integer, "ContactFirstName" varchar, "ContactLastName" varchar) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT u.usercontactid, u.contactid, coalesce(c.contactfirstname, '')::varchar, coalesce(c.contactlastname, '')::varchar
        FROM usercontact u JOIN contact c ON c.contactid = u.contactid ORDER BY c.contactfirstname, c.contactlastname;
END $$;

-- Sets the user's employee contact; a user without one gets a new link.
CREATE OR REPLACE FUNCTION sprocUPDATEUserContact(userid integer, contactid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE usercontact u SET contactid = contactid WHERE u.userid = userid;
    IF NOT FOUND THEN
        INSERT INTO usercontact (userid, contactid) VALUES (userid, contactid);
    END IF;
END $$;

-- ---------- Item catalogue ----------

CREATE OR REPLACE FUNCTION sprocSELECTItem(itemcode varchar, itemdescription varchar, companyname varchar)
RETURNS TABLE("ItemID" integer, "ItemCode" varchar, "ItemDescription" varchar, "ItemPrice" numeric, "ItemNote" text,
    "ItemIsActive" boolean, "LeadTimeDescription" varchar, "WarrantyDescription" varchar, "CompanyName" varchar,
    "ItemIsTaxable" boolean) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT i.itemid, i.itemcode, i.itemdescription, i.itemprice, i.itemnote, i.itemisactive,
            coalesce(l.leadtimedescription, '')::varchar, coalesce(w.warrantydescription, '')::varchar,
            coalesce(c.companyname, '')::varchar, i.itemistaxable
        FROM item i LEFT JOIN leadtime l ON l.leadtimeid = i.leadtimeid
            LEFT JOIN warranty w ON w.warrantyid = i.warrantyid LEFT JOIN company c ON c.companyid = i.companyid
        WHERE (itemcode = '' OR i.itemcode ILIKE '%' || itemcode || '%')
          AND (itemdescription = '' OR i.itemdescription ILIKE '%' || itemdescription || '%')
          AND (companyname = '' OR c.companyname ILIKE '%' || companyname || '%')
        ORDER BY i.itemcode;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTItemByItemID(itemid integer)
RETURNS TABLE("ItemID" integer, "ItemCode" varchar, "ItemDescription" varchar, "ItemPrice" numeric, "ItemNote" text,
    "LeadTimeID" integer, "WarrantyID" integer, "CompanyID" integer, "ItemIsTaxable" boolean, "ItemIsActive" boolean)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT i.itemid, i.itemcode, i.itemdescription, i.itemprice, i.itemnote, i.leadtimeid, i.warrantyid,
            i.companyid, i.itemistaxable, i.itemisactive
        FROM item i WHERE i.itemid = itemid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTItemByItemCode(itemcode varchar)
RETURNS TABLE("ItemID" integer, "ItemCode" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT i.itemid, i.itemcode FROM item i WHERE lower(i.itemcode) = lower(itemcode);
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTItem(itemcode varchar, itemprice numeric, itemdescription varchar, leadtimeid integer,
    itemnote text, warrantyid integer, companyid integer, itemistaxable boolean, itemisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO item (itemcode, itemprice, itemdescription, leadtimeid, itemnote, warrantyid, companyid, itemistaxable, itemisactive)
        VALUES (itemcode, itemprice, itemdescription, leadtimeid, itemnote, warrantyid, companyid, itemistaxable, itemisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEItem(itemid integer, itemcode varchar, itemprice numeric, itemdescription varchar,
    leadtimeid integer, itemnote text, warrantyid integer, companyid integer, itemistaxable boolean, itemisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE item i SET itemcode = itemcode, itemprice = itemprice, itemdescription = itemdescription, leadtimeid = leadtimeid,
            itemnote = itemnote, warrantyid = warrantyid, companyid = companyid, itemistaxable = itemistaxable,
            itemisactive = itemisactive
        WHERE i.itemid = itemid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTLeadTimeValue(itemid integer)
RETURNS TABLE("LeadTimeID" integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT coalesce(i.leadtimeid, 0) FROM item i WHERE i.itemid = itemid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTLeadTimeValueByQuoteItemID(quoteitemid integer)
RETURNS TABLE("LeadTimeID" integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT coalesce(q.leadtimeid, 0) FROM quoteitem q WHERE q.quoteitemid = quoteitemid;
END $$;

-- ---------- Quote ----------

-- The quote list's columns (grid keys of frmQuoteView), shared by the list, its reports and the
-- employee report. Dates compare by day; a start after the end gives no rows.
DROP TYPE IF EXISTS QuoteListRow CASCADE;
CREATE TYPE QuoteListRow AS ("QuoteID" integer, "QuoteNo" varchar, "QuoteDateTime" timestamp,
    "qQuoteCustomerCompanyCompanyName" varchar, "qCustomerContactContactFirstName" varchar,
    "qCustomerContactContactLastName" varchar, "QuoteDescription" varchar, "QuoteTotalValue" numeric(18,2),
    "StageDescription" varchar, "qEmployeeContactContactFirstName" varchar, "qEmployeeContactContactLastName" varchar,
    "QuoteMessage" text, "QuoteColourLetterHead" boolean, "QuotePrintTermsConditions" boolean, "QuoteIsVerbal" boolean,
    "QuoteIsActive" boolean, "QuoteProfIndemnity" text, "QuoteCurrencyVariation" text, "PaymentDescription" varchar,
    "ReferralDescription" varchar, "QuoteLostTo" varchar, "QuoteGST" numeric(18,2), "QuoteFreight" numeric(18,2),
    "TradingNameDescription" varchar, "qQuoteCustomerCompanyCompanyID" integer, "qCustomerContactContactID" integer,
    "qEmployeeContactContactID" integer);

CREATE OR REPLACE FUNCTION QuoteList(quoteno varchar, companyname varchar, contactfirstname varchar,
    contactlastname varchar, stagedescription varchar, datefrom timestamp, dateto timestamp, itemcode varchar,
    itemdescription varchar, employeefirstname varchar)
RETURNS SETOF QuoteListRow LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT q.quoteid, q.quoteno, q.quotedatetime, coalesce(co.companyname, '')::varchar,
            coalesce(cc.contactfirstname, '')::varchar, coalesce(cc.contactlastname, '')::varchar, q.quotedescription,
            (SELECT coalesce(sum(qi.quoteitemprice * qi.quoteitemqty), 0) FROM quoteitem qi WHERE qi.quoteid = q.quoteid)::numeric(18,2),
            coalesce(s.stagedescription, '')::varchar, coalesce(ec.contactfirstname, '')::varchar,
            coalesce(ec.contactlastname, '')::varchar, q.quotemessage, q.quotecolourletterhead,
            q.quoteprinttermsconditions, q.quoteisverbal, q.quoteisactive, q.quoteprofindemnity,
            q.quotecurrencyvariation, coalesce(p.paymentdescription, '')::varchar,
            coalesce(r.referraldescription, '')::varchar, q.quotelostto, q.quotegst, q.quotefreight,
            coalesce(t.tradingnamedescription, '')::varchar, q.customercompanyid, q.customercontactid,
            q.employeecontactid
        FROM quote q LEFT JOIN company co ON co.companyid = q.customercompanyid
            LEFT JOIN contact cc ON cc.contactid = q.customercontactid
            LEFT JOIN contact ec ON ec.contactid = q.employeecontactid
            LEFT JOIN stage s ON s.stageid = q.stageid LEFT JOIN payment p ON p.paymentid = q.paymentid
            LEFT JOIN referral r ON r.referralid = q.referralid
            LEFT JOIN tradingname t ON t.tradingnameid = q.tradingnameid
        WHERE q.quoteisactive AND q.quotedatetime::date BETWEEN datefrom::date AND dateto::date
          AND (quoteno = '' OR q.quoteno ILIKE '%' || quoteno || '%')
          AND (companyname = '' OR co.companyname ILIKE '%' || companyname || '%')
          AND (contactfirstname = '' OR cc.contactfirstname ILIKE '%' || contactfirstname || '%')
          AND (contactlastname = '' OR cc.contactlastname ILIKE '%' || contactlastname || '%')
          AND (stagedescription = '' OR s.stagedescription ILIKE '%' || stagedescription || '%')
          AND (employeefirstname = '' OR lower(ec.contactfirstname) = lower(employeefirstname))
          AND (itemcode = '' AND itemdescription = '' OR EXISTS (SELECT 1 FROM quoteitem qi LEFT JOIN item i ON i.itemid = qi.itemid
                WHERE qi.quoteid = q.quoteid AND (itemcode = '' OR i.itemcode ILIKE '%' || itemcode || '%')
                  AND (itemdescription = '' OR qi.quoteitemdescription ILIKE '%' || itemdescription || '%')))
        ORDER BY q.quotedatetime DESC, q.quoteid DESC;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteActive(quoteno varchar, companyname varchar, contactfirstname varchar,
    contactlastname varchar, stagedescription varchar, datefrom timestamp, dateto timestamp)
RETURNS SETOF QuoteListRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteList(quoteno, companyname, contactfirstname, contactlastname, stagedescription,
        datefrom, dateto, '', '', '');
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuote(quoteno varchar, companyname varchar, contactfirstname varchar,
    contactlastname varchar, stagedescription varchar, datefrom timestamp, dateto timestamp, itemcode varchar,
    itemdescription varchar)
RETURNS SETOF QuoteListRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteList(quoteno, companyname, contactfirstname, contactlastname, stagedescription,
        datefrom, dateto, itemcode, itemdescription, '');
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTvwQuote(quoteno varchar, companyname varchar, contactfirstname varchar,
    contactlastname varchar, stagedescription varchar, datefrom timestamp, dateto timestamp)
RETURNS SETOF QuoteListRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteList(quoteno, companyname, contactfirstname, contactlastname, stagedescription,
        datefrom, dateto, '', '', '');
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTvwQuoteByEmployeeContactID(employeefirstname varchar, datefrom timestamp, dateto timestamp)
RETURNS SETOF QuoteListRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteList('', '', '', '', '', datefrom, dateto, '', '', employeefirstname);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteByQuoteID(quoteid integer)
RETURNS TABLE("QuoteID" integer, "QuoteNo" varchar, "QuoteDateTime" timestamp, "QuoteDescription" varchar,
    "QuoteMessage" text, "QuoteIsVerbal" boolean, "QuoteLostTo" varchar, "QuoteGST" numeric(18,2),
    "QuoteFreight" numeric(18,2), "QuoteTotalValue" numeric(18,2), "TradingNameID" integer, "PaymentID" integer,
    "StageID" integer, "ReferralID" integer, "qQuoteCustomerCompanyCompanyID" integer,
    "qQuoteCustomerCompanyCompanyName" varchar, "qCustomerContactContactID" integer,
    "qCustomerContactContactFirstName" varchar, "qCustomerContactContactLastName" varchar,
    "qCustomerContactContactEmail" varchar, "qEmployeeContactContactID" integer,
    "qEmployeeContactContactFirstName" varchar, "qEmployeeContactContactLastName" varchar,
    "qEmployeeContactContactEmail" varchar, "qEmployeeContactContactPosition" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT q.quoteid, q.quoteno, q.quotedatetime, q.quotedescription, q.quotemessage, q.quoteisverbal,
            q.quotelostto, q.quotegst, q.quotefreight,
            (SELECT coalesce(sum(qi.quoteitemprice * qi.quoteitemqty), 0) FROM quoteitem qi WHERE qi.quoteid = q.quoteid)::numeric(18,2),
            q.tradingnameid, q.paymentid, q.stageid, q.referralid, q.customercompanyid,
            coalesce(co.companyname, '')::varchar, q.customercontactid, coalesce(cc.contactfirstname, '')::varchar,
            coalesce(cc.contactlastname, '')::varchar, coalesce(cc.contactemail, '')::varchar, q.employeecontactid,
            coalesce(ec.contactfirstname, '')::varchar, coalesce(ec.contactlastname, '')::varchar,
            coalesce(ec.contactemail, '')::varchar, coalesce(ec.contactposition, '')::varchar
        FROM quote q LEFT JOIN company co ON co.companyid = q.customercompanyid
            LEFT JOIN contact cc ON cc.contactid = q.customercontactid
            LEFT JOIN contact ec ON ec.contactid = q.employeecontactid
        WHERE q.quoteid = quoteid;
END $$;

-- The preview's and the PDF's data: one row per item (one row for a quote without items).
CREATE OR REPLACE FUNCTION sprocSELECTvwQuoteReport(quoteid integer)
RETURNS TABLE("QuoteID" integer, "QuoteNo" varchar, "QuoteDateTime" timestamp, "QuoteDescription" varchar,
    "QuoteMessage" text, "qQuoteCustomerCompanyCompanyName" varchar, "qCustomerContactContactFirstName" varchar,
    "qCustomerContactContactLastName" varchar, "qEmployeeContactContactFirstName" varchar,
    "qEmployeeContactContactLastName" varchar, "TradingNameDescription" varchar, "PaymentDescription" varchar,
    "QuoteFreight" numeric(18,2), "QuoteGST" numeric(18,2), "QuoteTotalValue" numeric(18,2), "QuoteSectionDesc" varchar,
    "ItemCode" varchar, "QuoteItemDescription" varchar, "QuoteItemQty" integer, "QuoteItemPrice" numeric(18,2),
    "QuoteItemTotalPrice" numeric(18,2), "WarrantyDescription" varchar, "LeadTimeDescription" varchar)
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT q.quoteid, q.quoteno, q.quotedatetime, q.quotedescription, q.quotemessage,
            coalesce(co.companyname, '')::varchar, coalesce(cc.contactfirstname, '')::varchar,
            coalesce(cc.contactlastname, '')::varchar, coalesce(ec.contactfirstname, '')::varchar,
            coalesce(ec.contactlastname, '')::varchar, coalesce(t.tradingnamedescription, '')::varchar,
            coalesce(p.paymentdescription, '')::varchar, q.quotefreight, q.quotegst,
            (SELECT coalesce(sum(x.quoteitemprice * x.quoteitemqty), 0) FROM quoteitem x WHERE x.quoteid = q.quoteid)::numeric(18,2),
            coalesce(qs.quotesectiondesc, '')::varchar, coalesce(i.itemcode, '')::varchar,
            coalesce(qi.quoteitemdescription, '')::varchar, coalesce(qi.quoteitemqty, 0), coalesce(qi.quoteitemprice, 0),
            coalesce(qi.quoteitemprice * qi.quoteitemqty, 0)::numeric(18,2), coalesce(w.warrantydescription, '')::varchar,
            coalesce(l.leadtimedescription, '')::varchar
        FROM quote q LEFT JOIN company co ON co.companyid = q.customercompanyid
            LEFT JOIN contact cc ON cc.contactid = q.customercontactid
            LEFT JOIN contact ec ON ec.contactid = q.employeecontactid
            LEFT JOIN tradingname t ON t.tradingnameid = q.tradingnameid
            LEFT JOIN payment p ON p.paymentid = q.paymentid
            LEFT JOIN quoteitem qi ON qi.quoteid = q.quoteid
            LEFT JOIN quotesection qs ON qs.quotesectionid = qi.quotesectionid
            LEFT JOIN item i ON i.itemid = qi.itemid LEFT JOIN warranty w ON w.warrantyid = i.warrantyid
            LEFT JOIN leadtime l ON l.leadtimeid = qi.leadtimeid
        WHERE q.quoteid = quoteid ORDER BY qi.quotesectionid, qi.quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTqvwGetQuoteID(quoteno varchar, quoteisactive boolean)
RETURNS TABLE("QuoteID" integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT q.quoteid FROM quote q WHERE q.quoteno = quoteno AND q.quoteisactive = quoteisactive
        ORDER BY q.quoteid DESC;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteAllQuoteID(datefrom timestamp, dateto timestamp)
RETURNS TABLE("QuoteID" integer, "QuoteDateTime" timestamp) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT q.quoteid, q.quotedatetime FROM quote q
        WHERE q.quotedatetime >= datefrom AND q.quotedatetime < dateto ORDER BY q.quoteid;
END $$;

-- Quotes whose items have no section yet, with the sum of those items.
CREATE OR REPLACE FUNCTION sprocSELECTQuoteFromQuoteItem()
RETURNS TABLE("QuoteID" integer, "SubTotal" numeric(18,2)) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT qi.quoteid, sum(qi.quoteitemprice * qi.quoteitemqty)::numeric(18,2) FROM quoteitem qi
        WHERE coalesce(qi.quotesectionid, 0) = 0 GROUP BY qi.quoteid ORDER BY qi.quoteid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTQuote(quoteno varchar, quotedescription varchar, quotedatetime timestamp,
    quotemessage text, quotecolourletterhead boolean, quoteprinttermsconditions boolean, quoteisverbal boolean,
    quotegst numeric, quotefreight numeric, stageid integer, quoteprofindemnity text, quotecurrencyvariation text,
    tradingnameid integer, paymentid integer, referralid integer, quotelostto varchar, customercompanyid integer,
    customercontactid integer, employeecontactid integer, quoteisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO quote (quoteno, quotedescription, quotedatetime, quotemessage, quotecolourletterhead,
            quoteprinttermsconditions, quoteisverbal, quotegst, quotefreight, stageid, quoteprofindemnity,
            quotecurrencyvariation, tradingnameid, paymentid, referralid, quotelostto, customercompanyid,
            customercontactid, employeecontactid, quoteisactive)
        VALUES (quoteno, quotedescription, quotedatetime, quotemessage, quotecolourletterhead,
            quoteprinttermsconditions, quoteisverbal, quotegst, quotefreight, stageid, quoteprofindemnity,
            quotecurrencyvariation, tradingnameid, paymentid, referralid, quotelostto, customercompanyid,
            customercontactid, employeecontactid, quoteisactive);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuote(quoteid integer, quoteno varchar, quotedatetime timestamp,
    customercompanyid integer, customercontactid integer, tradingnameid integer, employeecontactid integer,
    quotemessage text, quotefreight numeric, quoteprofindemnity text, quotedescription varchar,
    quotecurrencyvariation text, paymentid integer, stageid integer, quotegst numeric, referralid integer,
    quotelostto varchar, quoteisverbal boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quote q SET quoteno = quoteno, quotedatetime = quotedatetime, customercompanyid = customercompanyid,
            customercontactid = customercontactid, tradingnameid = tradingnameid, employeecontactid = employeecontactid,
            quotemessage = quotemessage, quotefreight = quotefreight, quoteprofindemnity = quoteprofindemnity,
            quotedescription = quotedescription, quotecurrencyvariation = quotecurrencyvariation, paymentid = paymentid,
            stageid = stageid, quotegst = quotegst, referralid = referralid, quotelostto = quotelostto,
            quoteisverbal = quoteisverbal
        WHERE q.quoteid = quoteid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEQuote(quoteid integer, quoteisactive boolean)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quote q SET quoteisactive = quoteisactive WHERE q.quoteid = quoteid;
END $$;

-- ---------- Quote sections ----------

CREATE OR REPLACE FUNCTION sprocINSERTQuoteSection(quotesectioncode varchar, quotesectiondesc varchar, quotesectionsubtotal numeric)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO quotesection (quotesectioncode, quotesectiondesc, quotesectionsubtotal)
        VALUES (quotesectioncode, quotesectiondesc, quotesectionsubtotal);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuoteSection(quotesectionid integer, quotesectiondesc varchar, quotesectionsubtotal numeric)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quotesection s SET quotesectiondesc = quotesectiondesc, quotesectionsubtotal = quotesectionsubtotal
        WHERE s.quotesectionid = quotesectionid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEQuoteSection(quotesectionid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM quotesection s WHERE s.quotesectionid = quotesectionid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteSectionByQuoteID(quoteid integer)
RETURNS TABLE("SectionID" integer, "SectionCode" varchar, "SectionDesc" varchar, "SectionSubTotal" numeric(18,2))
LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.quotesectionid, s.quotesectioncode, s.quotesectiondesc, s.quotesectionsubtotal
        FROM quotesection s WHERE s.quotesectionid IN (SELECT qi.quotesectionid FROM quoteitem qi WHERE qi.quoteid = quoteid)
        ORDER BY s.quotesectionid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteSectionBySectionID(quotesectionid integer)
RETURNS TABLE("QuoteSectionID" integer, "QuoteSectionCode" varchar, "QuoteSectionDesc" varchar,
    "QuoteSectionSubTotal" numeric(18,2)) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.quotesectionid, s.quotesectioncode, s.quotesectiondesc, s.quotesectionsubtotal
        FROM quotesection s WHERE s.quotesectionid = quotesectionid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteSectionID(quotesectioncode varchar)
RETURNS TABLE("QuoteSectionID" integer) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT s.quotesectionid FROM quotesection s WHERE s.quotesectioncode = quotesectioncode
        ORDER BY s.quotesectionid DESC;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTvwSectionByCode(quotesectioncode varchar)
RETURNS TABLE("QuoteSectionID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM sprocSELECTQuoteSectionID(quotesectioncode);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTEmptyQuoteSection()
RETURNS TABLE("SectionID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT s.quotesectionid FROM quotesection s
        WHERE NOT EXISTS (SELECT 1 FROM quoteitem qi WHERE qi.quotesectionid = s.quotesectionid) ORDER BY s.quotesectionid;
END $$;

-- ---------- Quote items ----------

-- The items grid's columns (frmQuoteAddEdit dgItems); NULL leaves a filter out.
DROP TYPE IF EXISTS QuoteItemRow CASCADE;
CREATE TYPE QuoteItemRow AS ("QuoteItemID" integer, "QuoteID" integer, "QuoteSectionID" integer, "ItemID" integer,
    "LeadTimeID" integer, "ItemCode" varchar, "QuoteItemDescription" varchar, "QuoteItemQty" integer,
    "QuoteItemPrice" numeric(18,2), "QuoteItemTotalPrice" numeric(18,2), "WarrantyDescription" varchar,
    "LeadTimeDescription" varchar);

CREATE OR REPLACE FUNCTION QuoteItemList(quoteid integer, quotesectionid integer, quoteitemid integer)
RETURNS SETOF QuoteItemRow LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT qi.quoteitemid, qi.quoteid, coalesce(qi.quotesectionid, 0), coalesce(qi.itemid, 0),
            coalesce(qi.leadtimeid, 0), coalesce(i.itemcode, '')::varchar, qi.quoteitemdescription, qi.quoteitemqty,
            qi.quoteitemprice, (qi.quoteitemprice * qi.quoteitemqty)::numeric(18,2),
            coalesce(w.warrantydescription, '')::varchar, coalesce(l.leadtimedescription, '')::varchar
        FROM quoteitem qi LEFT JOIN item i ON i.itemid = qi.itemid LEFT JOIN warranty w ON w.warrantyid = i.warrantyid
            LEFT JOIN leadtime l ON l.leadtimeid = qi.leadtimeid
        WHERE (quoteid IS NULL OR qi.quoteid = quoteid) AND (quotesectionid IS NULL OR qi.quotesectionid = quotesectionid)
          AND (quoteitemid IS NULL OR qi.quoteitemid = quoteitemid)
        ORDER BY qi.quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteItemByQuoteID(quoteid integer)
RETURNS SETOF QuoteItemRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteItemList(quoteid, NULL, NULL);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteItemBySectionID(quotesectionid integer)
RETURNS SETOF QuoteItemRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteItemList(NULL, quotesectionid, NULL);
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteItemByQuoteItemID(quoteitemid integer)
RETURNS SETOF QuoteItemRow LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT * FROM QuoteItemList(NULL, NULL, quoteitemid);
END $$;

-- Quote items without a lead time whose catalogue item has one.
CREATE OR REPLACE FUNCTION sprocSELECTQuoteItemForUpdateLeadID()
RETURNS TABLE("QuoteItemID" integer, "LeadTimeID" integer) LANGUAGE plpgsql AS $$
BEGIN
    RETURN QUERY SELECT qi.quoteitemid, i.leadtimeid FROM quoteitem qi JOIN item i ON i.itemid = qi.itemid
        WHERE coalesce(qi.leadtimeid, 0) = 0 AND coalesce(i.leadtimeid, 0) > 0 ORDER BY qi.quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocINSERTQuoteItem(quoteitemdescription varchar, quoteitemprice numeric, quoteitemqty integer,
    itemid integer, quoteid integer, quotesectionid integer, leadtimeid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO quoteitem (quoteitemdescription, quoteitemprice, quoteitemqty, itemid, quoteid, quotesectionid, leadtimeid)
        VALUES (quoteitemdescription, quoteitemprice, quoteitemqty, itemid, quoteid, quotesectionid, leadtimeid);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuoteItem(quoteitemid integer, quoteitemdescription varchar, quoteitemprice numeric,
    quoteitemqty integer, leadtimeid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quoteitem qi SET quoteitemdescription = quoteitemdescription, quoteitemprice = quoteitemprice,
            quoteitemqty = quoteitemqty, leadtimeid = leadtimeid
        WHERE qi.quoteitemid = quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEQuoteItem(quoteitemid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM quoteitem qi WHERE qi.quoteitemid = quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuoteItemQuoteSectionID(quoteitemid integer, quotesectionid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quoteitem qi SET quotesectionid = quotesectionid WHERE qi.quoteitemid = quoteitemid;
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuoteItemLeadTimeID(quoteitemid integer, leadtimeid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quoteitem qi SET leadtimeid = leadtimeid WHERE qi.quoteitemid = quoteitemid;
END $$;

-- ---------- Quote follow-ups ----------

CREATE OR REPLACE FUNCTION sprocINSERTQuoteFollowup(quotefollowupdate varchar, quotefollowuptime varchar,
    quotefollowupnote text, quotefollowupperson varchar, quoteid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    INSERT INTO quotefollowup (quotefollowupdate, quotefollowuptime, quotefollowupnote, quotefollowupperson, quoteid)
        VALUES (quotefollowupdate, quotefollowuptime, quotefollowupnote, quotefollowupperson, quoteid);
END $$;

CREATE OR REPLACE FUNCTION sprocUPDATEQuoteFollowup(quotefollowupid integer, quotefollowupnote text)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    UPDATE quotefollowup f SET quotefollowupnote = quotefollowupnote WHERE f.quotefollowupid = quotefollowupid;
END $$;

CREATE OR REPLACE FUNCTION sprocDELETEQuoteFollowup(quotefollowupid integer)
RETURNS void LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    DELETE FROM quotefollowup f WHERE f.quotefollowupid = quotefollowupid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteFollowup(quotefollowupid integer)
RETURNS TABLE("QuoteFollowupID" integer, "QuoteFollowupNote" text) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT f.quotefollowupid, f.quotefollowupnote FROM quotefollowup f WHERE f.quotefollowupid = quotefollowupid;
END $$;

CREATE OR REPLACE FUNCTION sprocSELECTQuoteFollowupByQuoteID(quoteid integer)
RETURNS TABLE("QuoteFollowupID" integer, "QuoteID" integer, "QuoteFollowupDate" varchar, "QuoteFollowupTime" varchar,
    "QuoteFollowupNote" text, "QuoteFollowupPerson" varchar) LANGUAGE plpgsql AS $$
#variable_conflict use_variable
BEGIN
    RETURN QUERY SELECT f.quotefollowupid, f.quoteid, f.quotefollowupdate, f.quotefollowuptime, f.quotefollowupnote,
            f.quotefollowupperson
        FROM quotefollowup f WHERE f.quoteid = quoteid ORDER BY f.quotefollowupid;
END $$;
