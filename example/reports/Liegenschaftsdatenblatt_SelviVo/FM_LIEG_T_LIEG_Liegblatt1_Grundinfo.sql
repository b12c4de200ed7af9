-- Report data set (stand-in for the host's report definition): the property's master data with
-- the PNR lists of its operation (cafm_betr) and fire-safety officer (brand_beauf).
select lieg.liegid, lieg.wirtschaftskoerper, lieg.strasse || ' ' || lieg.hausnr as anschrift, lieg.plz, lieg.ort,
       lieg.objekttyp, lieg.eigentuemer, lieg.cafm_betr, lieg.brand_beauf
from t_liegenschaft lieg
where lieg.liegid = @ids
