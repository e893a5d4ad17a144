-- The hospital pharmacy store's tables that the PO Request page reads and writes (PostgreSQL).
CREATE TABLE hospital (
    ho_code text PRIMARY KEY,
    hon_decimal integer,
    hon_inventorydecimal integer
);
CREATE TABLE app_user (us_code text PRIMARY KEY, username text NOT NULL);
CREATE TABLE department (ou_code text PRIMARY KEY, ouc_desc text NOT NULL);
CREATE TABLE medicine_type (mt_code text PRIMARY KEY, mtc_desc text NOT NULL);
CREATE TABLE supplier (su_code text PRIMARY KEY, suc_name text NOT NULL);
CREATE TABLE tax (
    tx_code text PRIMARY KEY,
    txn_mrpper numeric NOT NULL DEFAULT 0,
    txn_purper numeric NOT NULL DEFAULT 0,
    txc_freeqtytax char(1)
);
CREATE TABLE item (
    it_code text PRIMARY KEY,
    itc_name text NOT NULL,
    cmc_desc text,
    mfc_desc text,
    tx_code text REFERENCES tax
);
CREATE TABLE indent (
    inc_slno serial PRIMARY KEY,
    in_no text NOT NULL,
    ind_date date NOT NULL,
    st_code text NOT NULL,
    ou_code text REFERENCES department,
    us_code text REFERENCES app_user,
    mt_code text REFERENCES medicine_type,
    inn_orderforday numeric,
    inc_mark char(1) NOT NULL DEFAULT 'N',
    inc_rerequest char(1) NOT NULL DEFAULT 'N',
    dac_desc text
);
CREATE TABLE indent_item (
    itn_slno serial PRIMARY KEY,
    inc_slno integer NOT NULL REFERENCES indent,
    it_code text NOT NULL REFERENCES item,
    itn_strip numeric,
    quantity numeric NOT NULL DEFAULT 0,
    free_qty numeric NOT NULL DEFAULT 0,
    itn_prate numeric NOT NULL DEFAULT 0,
    inn_disper numeric NOT NULL DEFAULT 0,
    inn_qoh numeric,
    inn_phqoh numeric,
    inn_stqoh numeric,
    itn_remaxlvl numeric,
    itn_remedlvl numeric,
    itn_reminlvl numeric,
    itn_reorderqty numeric,
    saleqty numeric
);
CREATE TABLE quotation (
    quo_slno serial PRIMARY KEY,
    qu_no text GENERATED ALWAYS AS ('QU' || lpad(quo_slno::text, 6, '0')) STORED UNIQUE,
    quo_date timestamp NOT NULL,
    quo_expiry timestamp,
    quo_type char(1),
    su_code text,
    us_code text,
    ho_code text,
    st_code text,
    total_amount numeric
);
CREATE TABLE quotation_item (
    quo_slno integer NOT NULL REFERENCES quotation,
    line_no integer NOT NULL,
    it_code text NOT NULL,
    tx_code text,
    tax_on_mrp char(1),
    quantity numeric,
    free_qty numeric,
    rate numeric,
    mrp numeric,
    disc_amount numeric,
    disc_percent numeric,
    net_amount numeric,
    tax_amount numeric,
    PRIMARY KEY (quo_slno, line_no)
);
CREATE TABLE quotation_link (
    link_slno serial PRIMARY KEY,
    inc_slno integer NOT NULL REFERENCES indent,
    in_no text,
    itn_slno integer REFERENCES indent_item,
    it_code text NOT NULL,
    qu_no text NOT NULL REFERENCES quotation (qu_no),
    su_code text NOT NULL REFERENCES supplier,
    ho_code text,
    st_code text,
    or_date date,
    ind_date date,
    inn_rate numeric,
    pdn_rate numeric,
    order_qty numeric,
    inn_qty numeric,
    orn_manual numeric,
    orn_free numeric,
    dis_per numeric,
    itn_qoh numeric,
    orn_qoh numeric,
    pha_stock numeric,
    itn_remaxlvl numeric,
    itn_remedlvl numeric,
    itn_reminlvl numeric,
    itn_reorderqty numeric
);
