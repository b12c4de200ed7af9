-- Report data set (stand-in for the host's report definition): the additional responsible persons
-- per object and category; the plug-in pivots them to one row per object.
select veran.rkvid, veran.kategorie, pers.ident
from t_objekt_verantwortliche veran
left join t_fms_person pers on pers.pnr = replace(veran.pnr, ';', '')
where left(veran.rkvid, 6) = @ids
  and veran.rkvid in (select liegid || '-' || objid from t_objekt where eigentuemer <> 'AUFGELASSEN')
order by veran.rkvid, veran.kategorie
