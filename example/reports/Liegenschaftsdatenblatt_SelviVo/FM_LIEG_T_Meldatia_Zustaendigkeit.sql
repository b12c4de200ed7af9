-- Report data set (stand-in for the host's report definition): the responsible persons of each
-- object as PNR lists; the plug-in writes their names into the Ident columns.
select obj.liegid, obj.objid, obj.bez, obj.management_int, obj.betreuung_ext, obj.betr_hochbau, obj.medtechn, obj.betr_haustech,
       '' as identobjektintern, '' as identobjektextern, '' as identhochbau, '' as identelektro, '' as identhkls
from t_objekt obj
where obj.liegid = @ids and obj.eigentuemer <> 'AUFGELASSEN'
order by obj.objid
